Imports MELVANIA.Documents
Imports DalteVik.Words.Loading

Namespace Words
	''' <summary>
	''' A Word document (DOC, DOCX, RTF, HTML, ...) loaded through Aspose.Words. Bookmarks,
	''' variables, the text range and the properties read and write the loaded document directly.
	''' </summary>
	Public Class Document
		Inherits DocumentBase(Of Aspose.Words.Document, Aspose.Words.Loading.LoadOptions, LoadOptions)

		Shared Sub New()
			License.SetLicense(License.LicenseType.Words)
		End Sub

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(path As String)
			Me.New()
			Load(path)
		End Sub

		''' <summary>Wraps a toolkit document made elsewhere (e.g. by the document builder).</summary>
		Protected Sub New(document As Aspose.Words.Document)
			Me.New()
			SetDocument(document)
		End Sub

		Public Sub New(stream As System.IO.Stream)
			Me.New()
			Load(stream)
		End Sub

		''' <summary>The whole text of the document, for find and replace.</summary>
		Public ReadOnly Property Range As Range
			Get
				Return New Range(Me.Document)
			End Get
		End Property

		Public ReadOnly Property Bookmarks As BookmarkCollection
			Get
				Return New BookmarkCollection(Me.Document)
			End Get
		End Property

		Public ReadOnly Property Variables As VariableCollection
			Get
				Return New VariableCollection(Me.Document)
			End Get
		End Property

		Public ReadOnly Property ExtendedProperties As ExtendedProperties
			Get
				Return New ExtendedProperties(Me.Document)
			End Get
		End Property

#Region "CheckPreConditionsForConvert"
		''' <summary>
		''' Passed, together with what the rendering to PDF may not keep: automatic hyphenation,
		''' line numbers, tracked changes. None when the document cannot be read.
		''' </summary>
		Public Shared Function CheckPreConditionsForConvert(path As String) As CheckPreConditionsForConvertResult
			Return CheckPreConditionsForConvert(Function() New Document(path))
		End Function

		Public Shared Function CheckPreConditionsForConvert(stream As System.IO.Stream) As CheckPreConditionsForConvertResult
			Return CheckPreConditionsForConvert(Function() New Document(stream))
		End Function

		''' <summary>One result per distinct path.</summary>
		Public Shared Function CheckPreConditionsForConvert(paths As List(Of String)) As Dictionary(Of String, CheckPreConditionsForConvertResult)
			Dim result As New Dictionary(Of String, CheckPreConditionsForConvertResult)
			For Each path In paths.Distinct()
				result(path) = CheckPreConditionsForConvert(path)
			Next
			Return result
		End Function

		Private Shared Function CheckPreConditionsForConvert(load As Func(Of Document)) As CheckPreConditionsForConvertResult
			Try
				Using document = load()
					Dim aspose = document.Document
					Dim result = CheckPreConditionsForConvertResult.Passed
					If aspose.HyphenationOptions.AutoHyphenation Then result = result Or CheckPreConditionsForConvertResult.Hyphenation
					If aspose.Sections.Any(Function(x) x.PageSetup.LineNumberCountBy > 0) Then result = result Or CheckPreConditionsForConvertResult.LineNumbers
					If aspose.TrackRevisions OrElse aspose.HasRevisions Then result = result Or CheckPreConditionsForConvertResult.TrackingChanges
					Return result
				End Using
			Catch ex As Exception
				Logger.Log(ex)
				Return CheckPreConditionsForConvertResult.None
			End Try
		End Function
#End Region

		Protected Overrides Function CreateDocumentLoader() As MELVANIA.Documents.Loading.IDocumentLoader(Of Aspose.Words.Loading.LoadOptions, Aspose.Words.Document)
			Return New WordsDocumentLoader()
		End Function

		Protected Overrides Sub SetDocument(document As Aspose.Words.Document)
			MyBase.SetDocument(document)
			If document IsNot Nothing Then
				SetMetadata(New Properties(document))
				SetTextExtractionHandler(New TextExtractionHandler(Me))
			End If
		End Sub

		Protected Overrides Function VerifyLoadOptions(loadOptions As MELVANIA.Documents.Loading.ILoadOptions) As MELVANIA.Documents.Loading.ILoadOptions
			Dim result = MyBase.VerifyLoadOptions(loadOptions)
			If result Is Nothing Then
				result = New LoadOptions(loadOptions)
			End If
			Return result
		End Function

		Protected Overrides Function CreateLoadOptionsByMimeType(mimeType As String) As MELVANIA.Documents.Loading.ILoadOptions
			Return New LoadOptions(mimeType)
		End Function

		Protected Overrides Function CreateLoadOptionsByPath(path As String) As MELVANIA.Documents.Loading.ILoadOptions
			Return New LoadOptions(LoadFormatConverter.ConvertFromPath(path))
		End Function

		Protected Overrides Function CreateLoadOptionsByStream(stream As System.IO.Stream) As MELVANIA.Documents.Loading.ILoadOptions
			Return New LoadOptions(LoadFormatConverter.ConvertFromStream(stream))
		End Function

		''' <summary>
		''' Saves through the Aspose document; the Word save options may first adjust the document
		''' (PreSave), and the options' PostSave runs on the written target.
		''' </summary>
		Public Overrides Sub Save(path As String, saveOptions As MELVANIA.Documents.Saving.ISaveOptions)
			MyBase.Save(saveOptions,
						Sub(x)
							TryCast(x, Saving.SaveOptions)?.PreSave(Me)
							Me.Document.Save(path, CType(x.ConvertSaveOptions(), Aspose.Words.Saving.SaveOptions))
							x.PostSave(path)
						End Sub)
		End Sub

		Public Overrides Sub Save(out As System.IO.Stream, saveOptions As MELVANIA.Documents.Saving.ISaveOptions)
			MyBase.Save(saveOptions,
						Sub(x)
							TryCast(x, Saving.SaveOptions)?.PreSave(Me)
							Me.Document.Save(out, CType(x.ConvertSaveOptions(), Aspose.Words.Saving.SaveOptions))
							x.PostSave(out)
						End Sub)
		End Sub

		''' <summary>
		''' Options of another kind are converted to Word save options; without a save format the
		''' document is saved in the format it was loaded from.
		''' </summary>
		Protected Overrides Function VerifySaveOptions(saveOptions As MELVANIA.Documents.Saving.ISaveOptions) As MELVANIA.Documents.Saving.ISaveOptions
			Dim result = MyBase.VerifySaveOptions(saveOptions)
			If Not TypeOf result Is Saving.SaveOptions Then
				If result.SaveFormat = 0 Then
					result = Saving.SaveOptionsFactory.CreateByLoadFormat(Me.Document.OriginalLoadFormat)
				Else
					result = Saving.SaveOptionsConverter.ToWordSaveOptions(result)
				End If
			End If
			Return result
		End Function

		Protected Overrides Function CreateSaveOptionsByMimeType(mimeType As String) As MELVANIA.Documents.Saving.ISaveOptions
			Return If(MyBase.CreateSaveOptionsByMimeType(mimeType),
					  Saving.SaveOptionsFactory.CreateByMimeType(mimeType))
		End Function
	End Class
End Namespace
