' Holds column names linking a user and workstation to client and document LAN paths, a storage id
' and a PATHBER.
Namespace RuntimeTables
    Public Class TabUserPath
        Public Const csColLanClient As String = "LANCLIENT"
        Public Const csColLanDocument As String = "LANDOCUMENT"
        Public Const csColStorageId As String = "STORAGEID"
        Public Const csColUserId As String = "USERID"
        Public Const csColWorkstation As String = "WORKSTATION"
        Public Const csColPathBer As String = "PATHBER"
        Public Const csColPO5DocDirect As String = "PO5DOCDIRECT"

    End Class
End Namespace
