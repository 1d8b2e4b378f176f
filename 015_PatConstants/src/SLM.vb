''' <summary>
''' Holds two string constants: a one-character marker and TELTERIA6.
''' </summary>
Public Class SLM

    Public Const KULLER As String = "¤"

    Public Const SLM_TELTERIA6 As String = "TELTERIA6"

End Class
