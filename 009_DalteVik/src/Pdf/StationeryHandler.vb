' Stamps the first page of stationery PDFs onto the pages of a wrapped Aspose document. The public
' entry point picks the files by StationeryMode: First applies only the first-page stationery,
' Full also applies the other stationery from page 2 onward, and any other mode does nothing. The
' private worker loads each stationery file, builds one PdfPageStamp from its page 1 and adds that
' stamp to the target pages, either as background or as foreground.
Imports MELVANIA.Documents.Stationeries

Namespace Pdf

  Public NotInheritable Class StationeryHandler
        Implements IStationeryHandler

    Private ReadOnly _document As Aspose.Pdf.Document

    Public Sub New(document As Document)
      _document = document.GetInternalDocument()
    End Sub

    Public Function ApplyStationery(stationery As IStationery, stationeryMode As StationeryMode) As Boolean Implements IStationeryHandler.ApplyStationery
      If stationery Is Nothing Then
        Return False
      End If

      Select Case stationeryMode

        Case StationeryMode.First
          Return ApplyStationery(stationery.First, Nothing, stationery.IsBackground)

        Case StationeryMode.Full
          Return ApplyStationery(stationery.First, stationery.Other, stationery.IsBackground)

        Case Else
          Return False

      End Select
    End Function

    Public Function ApplyStationery(stationeryFirst As MELVANIA.IO.IFile, stationeryOther As MELVANIA.IO.IFile, isBackground As Boolean) As Boolean
      Dim isApplied As Boolean

      If stationeryFirst IsNot Nothing Then
        ApplyStationery(stationeryFirst, isBackground, 1)
        isApplied = True
      End If
      If stationeryOther IsNot Nothing Then
        ' For a 5-page document this targets pages 2 to 5: start is 2 and count is 4, and the page
        ' check drops page 6 from the loop's range of 2 to 6.
        ApplyStationery(stationeryOther, isBackground, 2, _document.Pages.Count - 1)
        isApplied = True
      End If

      Return isApplied
    End Function

    Private Sub ApplyStationery(stationery As MELVANIA.IO.IFile, isBackground As Boolean, pageNumberStart As Integer, Optional pageNumberCount As Integer = 0)
      Dim document As Aspose.Pdf.Document = Nothing

      Try
        'Args checks
        If pageNumberStart < 0 OrElse pageNumberStart + If(pageNumberCount = 0, 0, pageNumberCount - 1) > _document.Pages.Count Then
          Exit Sub
        End If

        'Load stationery
        If stationery.Stream IsNot Nothing Then
          document = New Aspose.Pdf.Document(stationery.Stream)
        ElseIf Not String.IsNullOrWhiteSpace(stationery.Path) Then
          document = New Aspose.Pdf.Document(stationery.Path)
        Else
          Throw New MELVANIA.IO.InsufficientFileException(stationery)
        End If
        If document.Pages.Count = 0 Then Exit Sub

        'Create stamp
        Dim stamp As New Aspose.Pdf.PdfPageStamp(document.Pages(1)) With {.Background = isBackground, .VerticalAlignment = Aspose.Pdf.VerticalAlignment.Top}

        'Add stamp to pages
        For i = pageNumberStart To pageNumberStart + pageNumberCount
          If i > 0 AndAlso i <= _document.Pages.Count Then
            _document.Pages(i)?.AddStamp(stamp)
          End If
        Next

        document.FreeMemory()

      Catch SystemException As System.SystemException
        If document IsNot Nothing Then document.Dispose()
        Throw
      Catch ApplicationException As System.ApplicationException
        If document IsNot Nothing Then document.Dispose()
        Throw
      Catch ASException As System.Exception
        If document IsNot Nothing Then document.Dispose()
        Throw New Exceptions.AsposeException(ASException)
      End Try

    End Sub

  End Class

End Namespace
