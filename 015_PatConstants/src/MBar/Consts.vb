Namespace MBar
''' <summary>
''' Each plural key is its singular key followed by _PLURAL, as CONTEXT and CONTEXT_PLURAL.
''' TargetContext uses the short form TARGETCNTX.
''' </summary>
Public Class Consts

    ''' <summary>Used for returning context</summary>
    Public Const Context As String = "CONTEXT"
    ''' <summary>Used for returning context in plural form</summary>
    Public Const ContextPlural As String = "CONTEXT_PLURAL"
    ''' <summary>Used for returning targetcontext </summary>
    Public Const TargetContext As String = "TARGETCNTX"
    ''' <summary>Used for returning targetcontext in plural form</summary>
    Public Const TargetContextPlural As String = "TARGETCNTX_PLURAL"

End Class
End Namespace
