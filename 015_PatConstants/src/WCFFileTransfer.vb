''' <summary>
''' 100 * 1024 * 1024 = 104857600 bytes, which is well inside Integer's maximum of 2147483647.
''' </summary>
Public Class WCFFileTransfer
    ''' <summary>
    ''' The maximum File size to do a WCF-Upload in one Segment is 100 MB
    ''' </summary>
    Public Const csWCFUploadBlockSize As Integer = 100 * 1024 * 1024
End Class
