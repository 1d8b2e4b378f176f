Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Class Helper_

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Lib02.Helper_", GetType(Helper_).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        ''' <summary>
        '''   Looks up a localized string similar to The main row is deleted or detached.
        ''' </summary>
        Friend Shared ReadOnly Property errInvalidRowState() As String
            Get
                Return ResourceManager.GetString("errInvalidRowState", resourceCulture)
            End Get
        End Property

        ''' <summary>
        '''   Looks up a localized string similar to The original primary key of the main row is missing.
        ''' </summary>
        Friend Shared ReadOnly Property errMissingOriginalPKey() As String
            Get
                Return ResourceManager.GetString("errMissingOriginalPKey", resourceCulture)
            End Get
        End Property

        ''' <summary>
        '''   Looks up a localized string similar to Record '{0}' was not found in context '{1}'.
        ''' </summary>
        Friend Shared ReadOnly Property errMissingRecord() As String
            Get
                Return ResourceManager.GetString("errMissingRecord", resourceCulture)
            End Get
        End Property

        ''' <summary>
        '''   Looks up a localized string similar to There is no connection to the server.
        ''' </summary>
        Friend Shared ReadOnly Property errNotConnected() As String
            Get
                Return ResourceManager.GetString("errNotConnected", resourceCulture)
            End Get
        End Property

        ''' <summary>
        '''   Looks up a localized string similar to The primary key column was not found.
        ''' </summary>
        Friend Shared ReadOnly Property errPKeyColumnNotFound() As String
            Get
                Return ResourceManager.GetString("errPKeyColumnNotFound", resourceCulture)
            End Get
        End Property

        ''' <summary>
        '''   Looks up a localized string similar to The main table holds more than one row.
        ''' </summary>
        Friend Shared ReadOnly Property errTooManyMainRows() As String
            Get
                Return ResourceManager.GetString("errTooManyMainRows", resourceCulture)
            End Get
        End Property

    End Class
End Namespace
