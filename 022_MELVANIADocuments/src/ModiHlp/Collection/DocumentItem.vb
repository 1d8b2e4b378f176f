' Represents one queued file with its list position, FileInfo, status and message. Modify sets the
' status and derives a matching message. Print hands the file to a fresh MODI document only while
' its status is still None.
Imports System.IO
Imports MELVANIA.Documents.ModiHlp.Status

Imports MELVANIA.Documents.ModiHlp

Namespace ModiHlp.Collection

    Public Class DocumentItem

        Friend _index As Integer
        Friend _fileInfo As FileInfo
        Friend _fileStatus As Attribute
        Friend _message As String

        Friend ReadOnly Property Index As Integer

            Get
                Return _index
            End Get

        End Property

        Public ReadOnly Property FileInfo() As FileInfo

            Get
                Return _fileInfo
            End Get

        End Property

        Public ReadOnly Property FileStatus As Attribute

            Get
                Return _fileStatus
            End Get

        End Property

        Public ReadOnly Property Message As String

            Get
                Return _message
            End Get

        End Property

        Friend Overridable Sub Modify(ByVal fs As Attribute)

            _fileStatus = fs
            ' Looks up the resource string named after the enum member, for example
            ' ErrorFileNotExists, and fills in the file's full path.
            _message = String.Format(My.Resources.ResourceManager.GetString(fs.ToString), FileInfo.FullName)

        End Sub

        Public Function Print() As Attribute

          ' Each call builds its own DocumentImaging and therefore its own MODI document object.
          Dim modid As new DocumentImaging 
          If Not modid.Installed Then Return Attribute.ModiNotInstalled
          ' An item that is already flagged is not printed; its flag is returned instead.
          If FileStatus <> Attribute.None Then Return FileStatus
          
          Dim result As Attribute = Attribute.Ok
         
          Try
            
            modid.MODI.Create(FileInfo.FullName)
            modid.MODI.PrintOut()
            
          Catch ex As Exception
            
            result = Attribute.Failed

          Finally

            ' Runs even after a failed Create or PrintOut and discards any changes.
            modid.MODI.Close(SaveChanges:=False)

          End Try
            
          Return result

    End Function

  End Class
End Namespace
