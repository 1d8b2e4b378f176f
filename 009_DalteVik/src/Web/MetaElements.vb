' Holds the meta element name LegacyProcessing as a shared constant.
Namespace Web
Public Class MetaElements
    Public Const LegacyProcessing As String = "LegacyProcessing"
End Class
End Namespace
