' Holds column names for a document table: state, category, storage location, resource and type
' data on the main table. ST01 adds a document object and a PROPID/PROPVALUE pair under
' DocProperties, and ST02 adds REFCONTEXT and REFID.
Namespace RuntimeTables
    Public Class TabXDoc
        Public Const csColState As String = "STATE"
        Public Const csColStateDate As String = "STATEDATE"
        Public Const csColCategory As String = "CATEGORY"
        Public Const csColScope As String = "SCOPE"
        Public Const csPassages As String = "PASSAGES"
        Public Const csColStorage As String = "STORAGE"
        Public Const csColLan As String = "LAN"
        Public Const csColContainer As String = "CONTAINER"
        Public Const csColResourcename As String = "RESOURCENAME"
        Public Const csColStartParamBer As String = "STARTPARAMBER"
        Public Const csColDocType As String = "DOCTYPE"
        Public Const csColDocDate As String = "DOCDATE"
        ''' <summary>
        ''' ColFunctions.DOVE.OriginalFileName holds the same words in mixed case, so the two differ
        ''' under case-sensitive matching.
        ''' </summary>
        Public Const csColOriginalFileName As String = "ORIGINALFILENAME"
        Public Const csColStateUser As String = "STATEUSER"

        Public Class ST01
            Public Const csColDocObject As String = "DOCOBJECT"
            Public Class DocProperties
                Public Const csColPropId As String = "PROPID"
                Public Const csColPropValue As String = "PROPVALUE"
            End Class
        End Class

        Public Class ST02
            Public Const csColRefContext As String = "REFCONTEXT"
            Public Const csColRefID As String = "REFID"
        End Class
    End Class

End Namespace
