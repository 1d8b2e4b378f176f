Imports MELVANIA.Documents
Imports DalteVik.Slides.Loading

Namespace Slides
	''' <summary>
	''' A PowerPoint presentation loaded through Aspose.Slides, to be saved as PDF or HTML.
	''' </summary>
	Public NotInheritable Class Document
		Inherits DocumentBase(Of Aspose.Slides.Presentation, Aspose.Slides.LoadOptions, LoadOptions)

		Shared Sub New()
			License.SetLicense(License.LicenseType.Slides)
		End Sub

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(path As String)
			Me.New()
			Load(path)
		End Sub

		Public Sub New(stream As System.IO.Stream)
			Me.New()
			Load(stream)
		End Sub

		Protected Overrides Function CreateDocumentLoader() As MELVANIA.Documents.Loading.IDocumentLoader(Of Aspose.Slides.LoadOptions, Aspose.Slides.Presentation)
			Return New SlidesDocumentLoader()
		End Function

		Protected Overrides Sub SetDocument(document As Aspose.Slides.Presentation)
			MyBase.SetDocument(document)
			If document IsNot Nothing Then
				SetMetadata(New DocumentMetadata(document))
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

		Public Overrides Sub Save(path As String, saveOptions As MELVANIA.Documents.Saving.ISaveOptions)
			MyBase.Save(saveOptions,
						Sub(x)
							Dim options = CType(x.ConvertSaveOptions(), Aspose.Slides.Export.ISaveOptions)
							Me.Document.Save(path, GetSaveFormat(options), options)
							x.PostSave(path)
						End Sub)
		End Sub

		Public Overrides Sub Save(out As System.IO.Stream, saveOptions As MELVANIA.Documents.Saving.ISaveOptions)
			MyBase.Save(saveOptions,
						Sub(x)
							Dim options = CType(x.ConvertSaveOptions(), Aspose.Slides.Export.ISaveOptions)
							Me.Document.Save(out, GetSaveFormat(options), options)
							x.PostSave(out)
						End Sub)
		End Sub

		''' <summary>
		''' Without a save format the presentation is saved in its own format; options of another
		''' kind are converted to Slides save options.
		''' </summary>
		Protected Overrides Function VerifySaveOptions(saveOptions As MELVANIA.Documents.Saving.ISaveOptions) As MELVANIA.Documents.Saving.ISaveOptions
			Dim result = MyBase.VerifySaveOptions(saveOptions)
			If Not TypeOf result Is Saving.SaveOptions Then
				If result.SaveFormat = 0 Then
					result = New Saving.OriginalSaveOptions(Me)
				Else
					result = Saving.SaveOptionsConverter.ToSlidesSaveOptions(result)
				End If
			End If
			Return result
		End Function

		''' <summary>The Aspose format that belongs to the Aspose options the save options give.</summary>
		Private Shared Function GetSaveFormat(options As Aspose.Slides.Export.ISaveOptions) As Aspose.Slides.Export.SaveFormat
			Select Case True
				Case TypeOf options Is Aspose.Slides.Export.PdfOptions
					Return Aspose.Slides.Export.SaveFormat.Pdf
				Case TypeOf options Is Aspose.Slides.Export.HtmlOptions
					Return Aspose.Slides.Export.SaveFormat.Html
				Case TypeOf options Is Aspose.Slides.Export.PptOptions
					Return Aspose.Slides.Export.SaveFormat.Ppt
				Case Else
					Return Aspose.Slides.Export.SaveFormat.Pptx
			End Select
		End Function

		Protected Overrides Function CreateSaveOptionsByMimeType(mimeType As String) As MELVANIA.Documents.Saving.ISaveOptions
			Return If(MyBase.CreateSaveOptionsByMimeType(mimeType),
					  Saving.SaveOptionsFactory.CreateByMimeType(mimeType))
		End Function
	End Class
End Namespace
