' Holds the CONF column names, plus scAll, a "~~~" marker kept apart from the ordinary column
' names.
Namespace ContextSpecific
Public Class CONF

    Public Const scAll As String = "~~~"

    Public Class ColNames
        Public Const csFirm As String = "FIRM"
        Public Const csWorkstation As String = "WORKSTATION"
        Public Const csID As String = "CONFID"
        Public Const csValue As String = "CONFVALUE"
    End Class
End Class
End Namespace
