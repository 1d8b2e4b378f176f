'------------------------------------------------------------------------------
' Strongly typed access to _Common.resx (written in the form the resource designer gives).
'------------------------------------------------------------------------------

Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Class _Common

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
            MyBase.New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Lib04._Common", GetType(_Common).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Choose.
        '''</summary>
        Friend Shared ReadOnly Property Choose() As String
            Get
                Return ResourceManager.GetString("Choose", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Location: {0}.{1}.
        '''</summary>
        Friend Shared ReadOnly Property ErrLocation() As String
            Get
                Return ResourceManager.GetString("ErrLocation", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to The {0} is not of the type {1}.
        '''</summary>
        Friend Shared ReadOnly Property ErrTypeMismatch() As String
            Get
                Return ResourceManager.GetString("ErrTypeMismatch", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to (none).
        '''</summary>
        Friend Shared ReadOnly Property NoSelection() As String
            Get
                Return ResourceManager.GetString("NoSelection", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to {0}: the type {2} is not expected for the generic parameter {1}.
        '''</summary>
        Friend Shared ReadOnly Property UnexpectedGenericType() As String
            Get
                Return ResourceManager.GetString("UnexpectedGenericType", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
