' Builds ImportArguments for documents in the P6.DOVE context and supplies the callback that later
' turns those arguments into server parameters for a new resource document. Create copies data,
' file stream, MIME type, path and hash from the document. The callback set in
' CreateP6DoveImportArguments reads the DataSet and picks either a pattern keyed by a DOVEMASK
' value or one selected by file extension and title. References from the DOVEST01 table are
' attached in both cases.
Imports MELVANIA.Data
Imports MELVANIA.Data.P6.DOVE
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.IO
Imports Lib02.Communication
Imports Lib04.Common

Namespace File

    Public Class ImportArgumentsFactory

        Public Shared Function Create(ByVal doc As MELVANIA.Data.P6.DOVE.IDocument) As ImportArguments

            ' Empty assignments and comments are removed from the caller's document itself, not
            ' from a copy, before its data is taken over.
            doc.Assignments.RemoveEmpty()
            doc.Comments.RemoveEmpty()

            Dim arguments = CreateP6DoveImportArguments()

            arguments.Data = doc.Data
            arguments.MimeType = doc.File.MimeType
            arguments.Stream = doc.File.Stream
            ' A blank path is replaced by a temporary path derived from the MIME type, so the file
            ' name and extension logic in the callback always has a path to read.
            If String.IsNullOrWhiteSpace(doc.File.Path) Then
                arguments.Path = Path.GetTempFilePathByMimeType(doc.File.MimeType)
            Else
                arguments.Path = doc.File.Path
            End If
            arguments.OriginalFileName = doc.OriginalFileName
            arguments.PO6DoveHash = doc.DoVeHash

            Return arguments

        End Function

        Public Shared Function CreateP6DoveImportArguments() As ImportArguments

            Return New ImportArguments() With {
                .ToServerParameterCollectionFunc = AddressOf CreateServerParamCollection,
                .Context = "P6.DOVE"
            }

        End Function

        ''' <summary>
        ''' Stored as ToServerParameterCollectionFunc and called later with the filled arguments, so
        ''' it sees the values Create set.
        ''' </summary>
        Private Shared Function CreateServerParamCollection(arguments As ImportArguments) As ServerParameterCollection

            Dim references = ExtractDataReferences(arguments.Data)
            ' The original file name wins. Otherwise the name part of the path is used, for
            ' example "C:\tmp\a.pdf" gives "a.pdf".
            Dim originalFileName = If(
                Not String.IsNullOrWhiteSpace(arguments.OriginalFileName),
                    arguments.OriginalFileName,
                    System.IO.Path.GetFileName(arguments.Path))
            Dim doveMask = CStr(arguments.Data.TryGetFirstValue("DOVE", "DOVEMASK"))

            ' A non-blank DOVEMASK short-circuits: the extension- and title-based criteria are not
            ' built.
            If Not String.IsNullOrWhiteSpace(doveMask) Then

                Dim pKeyParam = New ServerParameterCollection.NewResourceDocumentParameterCollection.PatternPKey(
                    doveMask) With {
                    .OriginalFileName = originalFileName,
                    .DataReferences = references
                }

                Logger.GetOrCreateLogger().Confirm(LogLevel.Debug)?.Log(
                    arguments.CreatePatternLogTitle("PatternPKey"),
                    arguments.CreatePatternLogMessage(pKeyParam).ToString(),
                    NameOf(ImportArgumentsFactory))

                Return pKeyParam

            End If

            ' ".pdf" becomes "pdf" here and "PDF" in the criteria; a path without an extension
            ' gives an empty string.
            Dim fileNameExtension = If(System.IO.Path.GetExtension(arguments.Path), String.Empty).TrimStart("."c)
            ' The title comes from the main table's value column. When it is empty, the criteria
            ' fall back to the original file name, and titleFallback is used only in the log
            ' message.
            Dim title = Convert.ToString(arguments.Data.MainTable.TryGetFirstValue(arguments.Data.MainTable.GetValueColumnByColumnFunction()))
            Dim titleFallback = System.IO.Path.GetFileNameWithoutExtension(originalFileName)
            Dim criteriaParam = New ServerParameterCollection.NewResourceDocumentParameterCollection.PatternSelectorCriteria(
                fileNameExtension.ToUpper(),
                originalFileName,
                If(String.IsNullOrEmpty(title), originalFileName, title),
                True,
                references)

            Logger.GetOrCreateLogger().Confirm(LogLevel.Debug)?.Log(
                arguments.CreatePatternLogTitle("PatternSelectorCriteria"),
                arguments.CreatePatternLogMessage(criteriaParam, title, titleFallback).ToString(),
                NameOf(ImportArgumentsFactory))

            Return criteriaParam

        End Function

        Private Shared Function ExtractDataReferences(data As System.Data.DataSet) As List(Of DataReference)

            Dim references = New List(Of DataReference)

            Dim dataReferencesTable = data.Tables("DOVEST01")

            If dataReferencesTable IsNot Nothing Then
                ' Rows with an empty VALUEDB are skipped, while an empty VALUE is kept. A missing
                ' DOVEST01 table yields an empty list, never Nothing.
                For Each sourceRow As DataRow In dataReferencesTable.Rows
                    Dim targetTypeId As String = sourceRow.TryGetValue("VALUEDB")
                    If Not String.IsNullOrEmpty(targetTypeId) Then
                        Dim targetId As String = sourceRow.TryGetValue("VALUE")
                        references.Add(New DataReference(targetTypeId, targetId))
                    End If
                Next
            End If

            Return references

        End Function

    End Class

End Namespace
