' Loads Aspose.Cells workbooks from a file path or a stream and translates library failures into
' the project's exception types. The path overload opens the file and delegates to the stream
' overload, disposing the stream once the workbook is built.
Namespace Cells.Loading
  Friend Class CellsDocumentLoader
    Inherits MELVANIA.Documents.Loading.OfficeDocumentLoaderBase(Of Aspose.Cells.LoadOptions, Aspose.Cells.Workbook)

    Public Overrides Function LoadDocument([Path] As String, loadOptions As Aspose.Cells.LoadOptions) As Aspose.Cells.Workbook
      Try
        Using stream = ReadFile([Path])
          Return LoadDocument(stream, loadOptions)
        End Using
      Catch exc As SystemException
        Throw
      Catch exc As Aspose.Cells.CellsException
        ' A CellsException that signals a wrong password becomes IncorrectPasswordException. Every
        ' other CellsException, and any exception that is neither a SystemException nor an
        ' ApplicationException, is wrapped in AsposeException.
        If Exceptions.IncorrectPasswordException.IsCellsInvalidPasswordException(exc) Then
          Throw New Exceptions.IncorrectPasswordException(exc)
        Else
          Throw New Exceptions.AsposeException(exc)
        End If
      Catch exc As ApplicationException
        Throw
      Catch exc As Exception
        Throw New Exceptions.AsposeException(exc)
      End Try
    End Function
    Public Overrides Function LoadDocument(stream As System.IO.Stream, loadOptions As Aspose.Cells.LoadOptions) As Aspose.Cells.Workbook
      Try
        ' The position is reset first because the stream may already have been read, for example
        ' by ConvertFromStream's format detection.
        MELVANIA.IO.Stream.ResetPosition(stream)
        Return New Aspose.Cells.Workbook(stream, loadOptions)
      Catch exc As SystemException
        Throw
      Catch exc As Aspose.Cells.CellsException
        If Exceptions.IncorrectPasswordException.IsCellsInvalidPasswordException(exc) Then
          Throw New Exceptions.IncorrectPasswordException(exc)
        Else
          Throw New Exceptions.AsposeException(exc)
        End If
      Catch exc As ApplicationException
        Throw
      Catch exc As Exception
        Throw New Exceptions.AsposeException(exc)
      End Try
    End Function
  End Class
End Namespace
