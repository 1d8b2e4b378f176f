' Picks the converter for save options by the interface they implement at runtime.
Namespace Pdf.Saving

    Public Class SaveOptionsConverter
        Public Shared Function ToPdfSaveOptions(ByVal saveOptions As MELVANIA.Documents.Saving.ISaveOptions) As MELVANIA.Documents.Saving.ISaveOptions
            ' PDF options are checked first, so an object implementing both interfaces converts as
            ' PDF. Nothing matches neither test and reaches the general converter.
            If TypeOf saveOptions Is MELVANIA.Documents.Saving.IPdfSaveOptions Then
                Return DalteVik.Saving.PdfSaveOptionsConverter.ToPdfSaveOptions(DirectCast(saveOptions, MELVANIA.Documents.Saving.IPdfSaveOptions))
            ElseIf TypeOf saveOptions Is MELVANIA.Documents.Saving.IHtmlSaveOptions Then
                Return DalteVik.Saving.HtmlSaveOptionsConverter.ToPdfSaveOptions(DirectCast(saveOptions, MELVANIA.Documents.Saving.IHtmlSaveOptions))
            Else
                Return DalteVik.Saving.SaveOptionsConverter.ToPdfSaveOptions(saveOptions)
            End If
        End Function
    End Class

End Namespace
