' Names keys for data-set-level settings, some of them short forms ("RIS", "glc") or camelCase, so
' refer to them by the constants.
Namespace RuntimeTables
    Public Class DataSetProperties
        Public Const csFIFeedbackMap As String = "FIFeedbackMap"
        Public Const csFIContext As String = "FIContext"
        Public Const csRowIdentifierService As String = "RIS"

        Public Const csGeneralLogComment As String = "glc"

        Public Const csIsNewRecord As String = "IsNewRecord"
        Public Const csContainsAccessDenied As String = "containsAccessDenied"
        Public Const csOptimisticRecordLockState As String = "optimisticLockState"
    End Class
End Namespace
