' Holds column names describing a storage location under ST01, such as protocol, server, drive,
' path, default login user, new folder and document type ids, vendor type and append support. The
' outer class holds LANDOCUMENTS.
Namespace RuntimeTables
    Public Class TabStorage
        Public Class ST01
            Public Const csColID As String = "ID"

            Public Const csColProtocol As String = "PROTOCOL"
            Public Const csColServer As String = "SERVER"
            Public Const csColDrive As String = "DRIVE"
            Public Const csColPath As String = "PATH"

            Public Const csColDefaultLoginUser As String = "DEFAULTLOGINUSER"
            Public Const csColNewFolderTypeId As String = "NEWFOLDERTYPEID"
            Public Const csColNewDocumentTypeId As String = "NEWDOCUMENTTYPEID"

            Public Const csColVendorType As String = "VENDORTYPE"
            Public Const csColAppendContentStreamSupport As String = "APPENDCONTENTSTREAMSUPPORT"

        End Class

        ''' <summary>
        ''' This sits outside ST01, and its text differs by one letter from
        ''' TabUserPath.csColLanDocument ("LANDOCUMENT").
        ''' </summary>
        Public Const csColLanDocuments As String = "LANDOCUMENTS"
    End Class


End Namespace
