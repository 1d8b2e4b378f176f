Imports AsposePdf = Aspose.Pdf
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Diagnostics.Logging

Namespace Pdf.Xmp
  Public NotInheritable Class MetadataFactory

    Private Sub New()
    End Sub
    ''' <summary>
    ''' Returns Nothing when XmpValueFactory gives Nothing or a value whose Name is Nothing. It also
    ''' returns Nothing when the factory throws, because the exception is only logged and xmpValue
    ''' stays Nothing.
    ''' </summary>
    Friend Shared Function Create(document As AsposePdf.Document, xmpValuePair As KeyValuePair(Of String, AsposePdf.XmpValue)) As MELVANIA.Documents.Pdf.Xmp.IXmpValue
      Dim xmpValue As MELVANIA.Documents.Pdf.Xmp.IXmpValue = Nothing
      Try
        Dim _xmpValue As MELVANIA.Documents.Pdf.Xmp.IXmpValue = XmpValueFactory.Create(xmpValuePair)
        If Not _xmpValue?.Name Is Nothing Then
          xmpValue = _xmpValue
        Else
          Return Nothing
        End If
      Catch ex As Exception
        ex.Log
      End Try
      Return xmpValue
    End Function

  End Class
End Namespace
