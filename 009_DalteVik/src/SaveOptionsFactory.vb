' Maps a source document type and a target document type onto a concrete save-options object. The
' types come from file paths, generic types or MIME types. The source type selects a family: Word
' and plain text together, spreadsheets, presentations, PDF, or a common fallback. Within that
' family the target type picks PDF, HTML or, where offered, another output. Any combination not
' listed throws NotSupportedException naming the target type.
Imports DalteVik.Saving
Imports MELVANIA.Documents.Mapping.FileTypes

Public Class SaveOptionsFactory

    Public Shared Function Create(source As String, target As String) As MELVANIA.Documents.Saving.ISaveOptions

        ' Both types are detected from file paths, so the result depends only on what
        ' GetGenericTypeByFilePath returns for each path.
        Return Create(Types.GetGenericTypeByFilePath(source), Types.GetGenericTypeByFilePath(target))

    End Function

    Public Shared Function Create(sourceType As GenericType, targetType As GenericType) As MELVANIA.Documents.Saving.ISaveOptions

        Select Case sourceType

            ' Text sources share the Word family, so a Text source with a Pdf target yields
            ' Words.Saving.PdfSaveOptions.
            Case GenericType.Word, GenericType.Text

                Return CreateWordSaveOptions(targetType)

            Case GenericType.Cells

                Return CreateCellsSaveOptions(targetType)

            Case GenericType.Slides

                Return CreateSlidesSaveOptions(targetType)

            Case GenericType.Pdf

                Return CreatePdfSaveOptions(targetType)

            Case Else

                ' Any source type not named above falls back to the common options, which offer
                ' only PDF and HTML.
                Return CreateCommonSaveOptions(targetType)

        End Select

    End Function

    <Obsolete("04.09.2020 jdo: Will be removed in further releases!")>
    Friend Shared Function Create(sourceType As GenericType, targetPath As String) As MELVANIA.Documents.Saving.ISaveOptions

        Return Create(sourceType, Types.GetGenericTypeByFilePath(targetPath))

    End Function

    <Obsolete("04.09.2020 jdo: Will be removed in further releases!")>
    Friend Shared Function CreateByMimeType(source As String, target As String) As MELVANIA.Documents.Saving.ISaveOptions

        ' The MIME types are resolved to generic types and then follow the same dispatch as
        ' path-based calls.
        Return Create(Types.GetGenericTypeByMimeType(source), Types.GetGenericTypeByMimeType(target))

    End Function

    Friend Shared Function CreateCommonSaveOptions(targetType As GenericType) As MELVANIA.Documents.Saving.ISaveOptions

        Select Case targetType

            Case GenericType.Pdf

                Return New PdfSaveOptions

            Case GenericType.Html

                Return New HtmlSaveOptions

            Case Else

                Throw New NotSupportedException($"TargetType {targetType.ToString} is not yet supported.")

        End Select

    End Function

    Friend Shared Function CreateWordSaveOptions(targetType As GenericType) As MELVANIA.Documents.Saving.ISaveOptions

        Select Case targetType

            Case GenericType.Pdf

                Return New Words.Saving.PdfSaveOptions

            Case GenericType.Html

                Return New Words.Saving.HtmlSaveOptions

            Case Else

                Throw New NotSupportedException($"TargetType {targetType.ToString} is not yet supported.")

        End Select

    End Function

    Friend Shared Function CreateCellsSaveOptions(targetType As GenericType) As MELVANIA.Documents.Saving.ISaveOptions

        Select Case targetType

            Case GenericType.Cells

                ' Spreadsheet to spreadsheet returns the base library's Original value instead of
                ' constructing new options.
                Return MELVANIA.Documents.Saving.SaveOptions.Original

            Case GenericType.Pdf

                Return New Cells.Saving.PdfSaveOptions

            Case GenericType.Html

                Return New Cells.Saving.HtmlSaveOptions

            ' Only the spreadsheet family accepts a Text target.
            Case GenericType.Text

                Return New Cells.Saving.TextSaveOptions

            Case Else

                Throw New NotSupportedException($"TargetType {targetType.ToString} is not yet supported.")

        End Select

    End Function

    Friend Shared Function CreateSlidesSaveOptions(targetType As GenericType) As MELVANIA.Documents.Saving.ISaveOptions

        Select Case targetType

            Case GenericType.Pdf

                Return New Slides.Saving.PdfSaveOptions

            Case GenericType.Html

                Return New Slides.Saving.HtmlSaveOptions

            Case Else

                Throw New NotSupportedException($"TargetType {targetType.ToString} is not yet supported.")

        End Select

    End Function

    Friend Shared Function CreatePdfSaveOptions(targetType As GenericType) As MELVANIA.Documents.Saving.ISaveOptions

        ' A PDF source can only be saved as PDF; any other target throws.
        Select Case targetType

            Case GenericType.Pdf

                Return New Pdf.Saving.PdfSaveOptions

            Case Else

                Throw New NotSupportedException($"TargetType {targetType.ToString} is not yet supported.")

        End Select

    End Function

End Class
