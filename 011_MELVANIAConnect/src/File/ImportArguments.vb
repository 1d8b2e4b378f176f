' Carries everything needed to import one file: the target data document fields, the file path or
' stream with its MIME type, and callbacks that choose a template and build server parameters.
' Stream and MimeType are filled lazily from Path when not set. A stream read from disk is owned
' and disposed here, while a caller-supplied one is not. ImportCallbacks copies the callbacks from
' another instance, and the two log builders format pattern selection criteria as key-value lines.
Option Explicit On

Imports MELVANIA.Data
Imports MELVANIA.IO
Imports Lib02.Communication
Imports Lib04.Common
Imports PO6DoVeHash

Namespace File
    Public Class ImportArguments
        Implements IDataDocument, IFile, IDisposable

#Region "IDisposable Support"
        Private disposedValue As Boolean ' Dient zur Erkennung redundanter Aufrufe.

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    ' Only a stream this class created from Path is disposed; a stream given
                    ' through the setter stays with the caller.
                    If _fileStreamCreatedInternal Then
                        _fileStream?.Dispose()
                    End If

                    Data?.Dispose()
                End If

                ' Reference fields are cleared even when called without disposing, and
                ' disposedValue makes any later call do nothing.
                ToServerParameterCollectionFunc = Nothing
                NewItemTemplateChoice = Nothing
                PO6DoveHash = Nothing

                ImportPkey = Nothing
                Context = Nothing

                Data = Nothing
                _fileStream = Nothing
                Path = Nothing
                MimeType = Nothing

            End If
            Me.disposedValue = True
        End Sub

        ' Dieser Code wird von Visual Basic hinzugefügt, um das Dispose-Muster richtig zu implementieren.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Ändern Sie diesen Code nicht. Fügen Sie oben in Dispose(disposing As Boolean) Bereinigungscode ein.
            Dispose(True)
        End Sub
#End Region

        ''' <summary>
        ''' Source and Id are Friend, so only this assembly can set the document origin and import
        ''' key.
        ''' </summary>
        Friend Property Source As String Implements IDataDocument.Source

        Friend Property ImportPkey As String Implements IDataDocument.Id

        Public Property Description As String Implements IDataDocument.Description

        Public Property Context As String Implements IDataDocument.Context

        Public Property Data As DocumentDataSet Implements IDataDocument.Data

        Public Property Path As String Implements IFile.Path

        Public Property Stream As System.IO.Stream Implements IFile.Stream
            Get
                If _fileStream Is Nothing AndAlso Not String.IsNullOrWhiteSpace(Path) AndAlso System.IO.File.Exists(Path) Then
                    ' The whole file is read into memory, so no file handle stays open; a blank or
                    ' missing path leaves the stream Nothing.
                    _fileStream = New System.IO.MemoryStream(System.IO.File.ReadAllBytes(Path))
                    _fileStreamCreatedInternal = True
                End If

                Return _fileStream
            End Get
            Set(value As System.IO.Stream)
                _fileStream = value
                ' Assigning any stream, even Nothing, drops ownership, and a stream the getter
                ' later loads from Path is marked owned again.
                _fileStreamCreatedInternal = False
            End Set
        End Property

        Private _fileStreamCreatedInternal As Boolean
        Private _fileStream As System.IO.Stream

        Private _mimeType As String
        Public Property MimeType As String Implements IFile.MimeType
            Get
                ' An empty MIME type is derived from the file name in Path on each read until a
                ' non-empty result is cached.
                If String.IsNullOrEmpty(Me._mimeType) Then
                    Me._mimeType = MELVANIA.Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(Path, False)
                End If
                Return Me._mimeType
            End Get
            Set(value As String)
                Me._mimeType = value
            End Set
        End Property

        Friend ToServerParameterCollectionFunc As Func(Of ImportArguments, ServerParameterCollection)
        Public Function ToServerParameterCollection() As ServerParameterCollection
            ' Without a callback no parameters are built and callers receive Nothing.
            If ToServerParameterCollectionFunc Is Nothing Then Return Nothing

            Return ToServerParameterCollectionFunc(Me)
        End Function

        ''' <summary>
        ''' Starts with the factory default, so a choice exists even if no callback is imported.
        ''' </summary>
        Public Property NewItemTemplateChoice As Import.INewItemTemplateChoice = Import.NewItemTemplateChoiceFactory.CreateDefault

        ''' <summary>
        ''' Used to receive the original file name in the call back function <see cref="ToServerParameterCollectionFunc"/>
        ''' </summary>
        Public Property OriginalFileName As String

        Public Property PO6DoveHash As DoVeHash

        ''' <summary>
        ''' Übernimmmt alle Callbacks aus dem Import-Argument welches übergeben wurde...
        ''' </summary>
        ''' <param name="importArguments">Import arguments aus denen Callbacks übernommen werden sollen</param>
        Public Sub ImportCallbacks(importArguments As ImportArguments)
            If importArguments Is Nothing Then Exit Sub

            ' Only non-null callbacks overwrite this instance's, so existing ones survive when the
            ' source lacks them; data, path and stream are not copied.
            If Not importArguments.NewItemTemplateChoice Is Nothing Then
                NewItemTemplateChoice = importArguments.NewItemTemplateChoice
            End If

            If Not importArguments.ToServerParameterCollectionFunc Is Nothing Then
                ToServerParameterCollectionFunc = importArguments.ToServerParameterCollectionFunc
            End If

        End Sub

        Friend Function CreatePatternLogTitle(patternClassName As String) As String
            Return $"Pattern selection for {patternClassName}"
        End Function

        Friend Function CreatePatternLogMessage(patternCriteria As ServerParameterCollection.NewResourceDocumentParameterCollection.PatternPKey) As System.Text.StringBuilder
            Dim result As New System.Text.StringBuilder()
            ' Builds one key-value line per criterion field, joining DataReferences as (context;
            ' key) pairs, so two references give "(A; 1), (B; 2)".
            result.AppendKeyValue("Description", patternCriteria.Description).AppendLine().AppendKeyValue("PatternSelection", patternCriteria.PatternSelection).AppendLine().AppendKeyValue("OriginalFileName", patternCriteria.OriginalFileName).AppendLine().AppendKeyValue("DataReferences", String.Join(", ", patternCriteria.DataReferences.Select(Function(x) $"({x.Context}; {x.PKey})"))).AppendLine().AppendKeyValue("OriginTargetContext", patternCriteria.OriginTargetContext).AppendLine().AppendKeyValue("PKey", patternCriteria.PKey)
            Return result
        End Function

        Friend Function CreatePatternLogMessage(patternCriteria As ServerParameterCollection.NewResourceDocumentParameterCollection.PatternSelectorCriteria, description As String, fileNameWithoutExtension As String) As System.Text.StringBuilder
            Dim result As New System.Text.StringBuilder()
            ' Adds the file-extension and reference-context criteria, then a blank line and an
            ' Additional data section with the given description and file name under their
            ' parameter names.
            result.AppendKeyValue("Description", patternCriteria.Description).AppendLine().AppendKeyValue("PatternSelection", patternCriteria.PatternSelection).AppendLine().AppendKeyValue("OriginalFileName", patternCriteria.OriginalFileName).AppendLine().AppendKeyValue("CriterionFileExtension", patternCriteria.CriterionFileExtension).AppendLine().AppendKeyValue("CriterionRefContext", patternCriteria.CriterionRefContext).AppendLine().AppendKeyValue("DataReferences", String.Join(", ", patternCriteria.DataReferences.Select(Function(x) $"({x.Context}; {x.PKey})"))).AppendLine().AppendLine(String.Empty).AppendLine("Additional data:").AppendKeyValue(NameOf(description), description).AppendLine().AppendKeyValue(NameOf(fileNameWithoutExtension), fileNameWithoutExtension)
            Return result
        End Function
    End Class
End Namespace
