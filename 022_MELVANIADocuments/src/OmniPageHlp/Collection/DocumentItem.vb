' Holds one queued file with its list position, status and status message; the fields are Friend
' so the collection can renumber and update items.
Namespace OmniPageHlp.Collection
Public Class DocumentItem
    Friend _index As Integer
    Friend _fileInfo As System.IO.FileInfo
    Friend _fileStatus As Status.Attribute
    Friend _message As String

#Region "Public Properties"

    Friend ReadOnly Property Index() As Integer
        Get
            Return _index
        End Get
    End Property

    Public ReadOnly Property FileInfo() As System.IO.FileInfo
        Get
            Return _fileInfo
        End Get
    End Property

    Public ReadOnly Property FileStatus() As Status.Attribute
        Get
            Return _fileStatus
        End Get
    End Property

    Public ReadOnly Property Message() As String
        Get
            Return _message
        End Get
    End Property

#End Region

    Friend Overridable Sub Modify(ByVal fs As Status.Attribute)
        _fileStatus = fs
        ' The message template is looked up in resources by the enum member's name and filled with
        ' the full path as argument {0}; ErrorFileReadOnly, for example, reads the resource named
        ' ErrorFileReadOnly.
        _message = String.Format(My.Resources.ResourceManager.GetString(fs.ToString), FileInfo.FullName)
    End Sub

End Class
End Namespace
