' Converts PDF format values in both directions between Aspose.Pdf.PdfFormat and
' MELVANIA.Documents.Pdf.PdfFormat, using two Select Case tables. Both tables hold the same 17
' pairs, so a value converted one way and back comes out unchanged: Aspose v_1_7 becomes PDF_1_7
' and then v_1_7 again. Any value outside these pairs throws PdfFormatMissingException with that
' value and is never mapped to a default. A format added on either side therefore needs a matching
' Case in both functions, or the conversion fails in one direction.
Namespace Pdf

    Friend Module PdfFormatExtension

        <Runtime.CompilerServices.Extension>
        Friend Function ToPdfFormat(format As Aspose.Pdf.PdfFormat) As MELVANIA.Documents.Pdf.PdfFormat
            ' Maps an Aspose format to its MELVANIA counterpart; the PDF/A, PDF/UA, PDF/X and
            ' ZUGFeRD member names are identical on both sides.
            Select Case format
                Case Aspose.Pdf.PdfFormat.PDF_A_1A
                    Return MELVANIA.Documents.Pdf.PdfFormat.PDF_A_1A
                Case Aspose.Pdf.PdfFormat.PDF_A_1B
                    Return MELVANIA.Documents.Pdf.PdfFormat.PDF_A_1B
                Case Aspose.Pdf.PdfFormat.PDF_A_2A
                    Return MELVANIA.Documents.Pdf.PdfFormat.PDF_A_2A
                Case Aspose.Pdf.PdfFormat.PDF_A_2B
                    Return MELVANIA.Documents.Pdf.PdfFormat.PDF_A_2B
                Case Aspose.Pdf.PdfFormat.PDF_A_2U
                    Return MELVANIA.Documents.Pdf.PdfFormat.PDF_A_2U
                Case Aspose.Pdf.PdfFormat.PDF_A_3A
                    Return MELVANIA.Documents.Pdf.PdfFormat.PDF_A_3A
                Case Aspose.Pdf.PdfFormat.PDF_A_3B
                    Return MELVANIA.Documents.Pdf.PdfFormat.PDF_A_3B
                Case Aspose.Pdf.PdfFormat.PDF_A_3U
                    Return MELVANIA.Documents.Pdf.PdfFormat.PDF_A_3U
                Case Aspose.Pdf.PdfFormat.PDF_UA_1
                    Return MELVANIA.Documents.Pdf.PdfFormat.PDF_UA_1
                Case Aspose.Pdf.PdfFormat.PDF_X_1A
                    Return MELVANIA.Documents.Pdf.PdfFormat.PDF_X_1A
                Case Aspose.Pdf.PdfFormat.PDF_X_3
                    Return MELVANIA.Documents.Pdf.PdfFormat.PDF_X_3
                ' The plain version values differ only in naming: Aspose v_1_3 through v_1_7
                ' become PDF_1_3 through PDF_1_7.
                Case Aspose.Pdf.PdfFormat.v_1_3
                    Return MELVANIA.Documents.Pdf.PdfFormat.PDF_1_3
                Case Aspose.Pdf.PdfFormat.v_1_4
                    Return MELVANIA.Documents.Pdf.PdfFormat.PDF_1_4
                Case Aspose.Pdf.PdfFormat.v_1_5
                    Return MELVANIA.Documents.Pdf.PdfFormat.PDF_1_5
                Case Aspose.Pdf.PdfFormat.v_1_6
                    Return MELVANIA.Documents.Pdf.PdfFormat.PDF_1_6
                Case Aspose.Pdf.PdfFormat.v_1_7
                    Return MELVANIA.Documents.Pdf.PdfFormat.PDF_1_7
                Case Aspose.Pdf.PdfFormat.ZUGFeRD
                    Return MELVANIA.Documents.Pdf.PdfFormat.ZUGFeRD
                Case Else
                    ' Any Aspose value without a Case ends here, so an unsupported format surfaces
                    ' as an exception and never as a silently chosen default.
                    Throw New PdfFormatMissingException(format)
            End Select
        End Function

        <Runtime.CompilerServices.Extension>
        Friend Function ToPdfFormat(format As MELVANIA.Documents.Pdf.PdfFormat) As Aspose.Pdf.PdfFormat
            ' The inverse of the function above, pair for pair; which extension overload runs is
            ' decided by the enum type of the argument.
            Select Case format
                Case MELVANIA.Documents.Pdf.PdfFormat.PDF_A_1A
                    Return Aspose.Pdf.PdfFormat.PDF_A_1A
                Case MELVANIA.Documents.Pdf.PdfFormat.PDF_A_1B
                    Return Aspose.Pdf.PdfFormat.PDF_A_1B
                Case MELVANIA.Documents.Pdf.PdfFormat.PDF_A_2A
                    Return Aspose.Pdf.PdfFormat.PDF_A_2A
                Case MELVANIA.Documents.Pdf.PdfFormat.PDF_A_2B
                    Return Aspose.Pdf.PdfFormat.PDF_A_2B
                Case MELVANIA.Documents.Pdf.PdfFormat.PDF_A_2U
                    Return Aspose.Pdf.PdfFormat.PDF_A_2U
                Case MELVANIA.Documents.Pdf.PdfFormat.PDF_A_3A
                    Return Aspose.Pdf.PdfFormat.PDF_A_3A
                Case MELVANIA.Documents.Pdf.PdfFormat.PDF_A_3B
                    Return Aspose.Pdf.PdfFormat.PDF_A_3B
                Case MELVANIA.Documents.Pdf.PdfFormat.PDF_A_3U
                    Return Aspose.Pdf.PdfFormat.PDF_A_3U
                Case MELVANIA.Documents.Pdf.PdfFormat.PDF_UA_1
                    Return Aspose.Pdf.PdfFormat.PDF_UA_1
                Case MELVANIA.Documents.Pdf.PdfFormat.PDF_X_1A
                    Return Aspose.Pdf.PdfFormat.PDF_X_1A
                Case MELVANIA.Documents.Pdf.PdfFormat.PDF_X_3
                    Return Aspose.Pdf.PdfFormat.PDF_X_3
                ' MELVANIA's PDF_1_x names map back to Aspose's v_1_x values; for example, PDF_1_5
                ' gives v_1_5.
                Case MELVANIA.Documents.Pdf.PdfFormat.PDF_1_3
                    Return Aspose.Pdf.PdfFormat.v_1_3
                Case MELVANIA.Documents.Pdf.PdfFormat.PDF_1_4
                    Return Aspose.Pdf.PdfFormat.v_1_4
                Case MELVANIA.Documents.Pdf.PdfFormat.PDF_1_5
                    Return Aspose.Pdf.PdfFormat.v_1_5
                Case MELVANIA.Documents.Pdf.PdfFormat.PDF_1_6
                    Return Aspose.Pdf.PdfFormat.v_1_6
                Case MELVANIA.Documents.Pdf.PdfFormat.PDF_1_7
                    Return Aspose.Pdf.PdfFormat.v_1_7
                Case MELVANIA.Documents.Pdf.PdfFormat.ZUGFeRD
                    Return Aspose.Pdf.PdfFormat.ZUGFeRD
                Case Else
                    ' Thrown for any MELVANIA value that is not among the 17 Cases, with the
                    ' unmatched value passed to the exception.
                    Throw New PdfFormatMissingException(format)
            End Select
        End Function

    End Module

End Namespace
