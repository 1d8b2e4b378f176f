Namespace ContextSpecific
  ''' <summary>
  ''' Column names for pervasive Knowledge Base
  ''' </summary>
  Public Class PiKb

    ''' <summary>
    ''' Who
    ''' </summary>
    Public Const csCfWho As String = "WHO"

    ''' <summary>
    ''' Pattern
    ''' </summary>
    Public Const csCfPattern As String = "PATT"

    ''' <summary>
    ''' Until
    ''' </summary>
    Public Const csCfUntil As String = "UNTIL"
  End Class
End Namespace
