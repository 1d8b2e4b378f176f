' The resource class of TablePreDef_.resx (the predefined lookup tables of TableFactory).
Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' Strongly typed access to the TablePreDef_ resources: tabContent plus a table name holds
    ''' that table's items, comma separated, row by row.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Class TablePreDef_

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
        End Sub

        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("PatConstants.TablePreDef_", GetType(TablePreDef_).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = Value
            End Set
        End Property

        ''' <summary>
        ''' Looks up the day kinds: 0,Arbeitstag,1,Samstag,2,Sonntag,3,Feiertag.
        ''' </summary>
        Friend Shared ReadOnly Property tabContentDAYKIND() As String
            Get
                Return ResourceManager.GetString("tabContentDAYKIND", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
