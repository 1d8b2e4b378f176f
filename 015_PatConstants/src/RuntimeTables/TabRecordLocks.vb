' Holds the lock table's column names; REFCONTEXT and REFID equal the TabHistory reference columns
' by value.
Namespace RuntimeTables

    ''' <summary>Tab to store HistLocks</summary>
    Public Class TabRecordLocks

        ''' <summary>refcontext</summary>
        Public Const csRefContext As String = "REFCONTEXT"

        ''' <summary>refid</summary>
        Public Const csRefId As String = "REFID"

        ''' <summary>lock state</summary>
        Public Const csLockType As String = "LOCKTYPE"

        ''' <summary>State</summary>
        Public Const csState As String = "STATE"

        ''' <summary>
        ''' These constant names omit the csCol prefix used elsewhere, so search by value too.
        ''' </summary>
        Public Const csTransactionIds As String = "TRANSACTIONIDS"

    End Class

End Namespace
