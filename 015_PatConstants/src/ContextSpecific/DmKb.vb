Namespace ContextSpecific
  ''' <summary>
  ''' Column names for pervasive Knowledge Base
  ''' </summary>
  Public Class DmKb

    ''' <summary>
    ''' Who
    ''' </summary>
    Public Const csCfWho As String = "WHO"

    ''' <summary>
    ''' UNTIL
    ''' </summary>
    Public Const csCfUntil As String = "UNTIL"

    ''' <summary>
    ''' UNTILBASE
    ''' </summary>
    Public Const csCfUntilBase As String = "UNTILBASE"

    ''' <summary>
    ''' Who
    ''' </summary>
    Public Const csCfReleaseWho As String = "RELWHO"

    ''' <summary>
    ''' UNTIL
    ''' </summary>
    Public Const csCfReleaseUntil As String = "RELUNTIL"

    ''' <summary>
    ''' UNTILBASE
    ''' </summary>
    Public Const csCfReleaseUntilBase As String = "RELUNTILBASE"

    ''' <summary>
    ''' Action
    ''' </summary>
    Public Const csCfAction As String = "ACTION"

    ''' <summary>
    ''' Action
    ''' </summary>
    Public Const csCfActionPattern As String = "PATT"
  End Class
End Namespace
