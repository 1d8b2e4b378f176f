' Generic save settings that callers fill in and then convert for one backend. Converters copy
' them onto the matching option classes of the Words, Cells, Slides, Mails, Pdf and Imaging
' namespaces. Format checks and default values come from shared helpers in the base saving
' library, so these classes mostly hold properties. Each converter creates a fresh target object
' and fills it. PostSaveEventArgs carries a document stream and optional document properties to
' event handlers.
Imports MELVANIA.Documents.Saving


Namespace Saving

	Friend Class ImageSaveOptions
		Inherits SaveOptions

		''' <summary>
		''' Filled once by the shared constructor with Jpeg and Png; Verify checks formats against
		''' this list.
		''' </summary>
		Public Shared ReadOnly Property SupportedSaveFormats As SaveFormat()

#Region " Ctor "

		Shared Sub New()
			_SupportedSaveFormats = {SaveFormat.Jpeg, SaveFormat.Png}
		End Sub

		Private Sub New()
			MyBase.New(SaveFormat.Jpeg)
		End Sub

		Private Sub New(saveFormat As SaveFormat)
			MyBase.New(saveFormat)
		End Sub

#End Region

		''' <summary>
		''' Checks a format against the Jpeg/Png list without needing an instance; the shared
		''' VerifySaveFormat helper decides what happens to a format that is not listed.
		''' </summary>
		Friend Shared Sub Verify(saveFormat As SaveFormat)
			MELVANIA.Documents.Saving.SaveOptions.VerifySaveFormat(saveFormat, SupportedSaveFormats)
		End Sub

	End Class

	Public Class HtmlSaveOptions
		Inherits SaveOptions
		Implements IHtmlSaveOptions

#Region " Ctor "

		Public Sub New()
			Me.New(SaveFormat.Html)
		End Sub

		''' <summary>
		''' The base constructor runs first, then the shared helper writes the HTML defaults onto
		''' this instance, so any property set after construction overrides those defaults.
		''' </summary>
		Public Sub New(saveFormat As SaveFormat)
			MyBase.New(saveFormat)
			MELVANIA.Documents.Saving.HtmlSaveOptions.SetDefaultValues(Me)
		End Sub

#End Region

		''' <summary>
		''' Routes the instance check to the shared Verify, so instance and static checks use the
		''' same HTML format list.
		''' </summary>
		Protected Overrides Sub VerifySaveFormat(saveFormat As SaveFormat)
			HtmlSaveOptions.Verify(saveFormat)
		End Sub

		Friend Shared Sub Verify(saveFormat As SaveFormat)
			MELVANIA.Documents.Saving.SaveOptions.VerifySaveFormat(saveFormat, MELVANIA.Documents.Saving.HtmlSaveOptions.SupportedSaveFormats)
		End Sub

#Region " IHtmlSaveOptions "

		Public Property ExportImagesAsBase64 As Boolean Implements IHtmlSaveOptions.ExportImagesAsBase64
		Public Property ImageFolder As String Implements IHtmlSaveOptions.ImageFolder

#End Region

	End Class

	Public Class HtmlSaveOptionsConverter

		''' <summary>
		''' Copies the two HTML-specific properties itself, then lets the shared SaveOptions.Copy
		''' handle the common settings. Returning the same target typed as T lets each To method
		''' create and fill the target in one expression.
		''' </summary>
		Friend Shared Function Copy(Of T As IHtmlSaveOptions)(source As IHtmlSaveOptions, target As T) As T
			target.ExportImagesAsBase64 = source.ExportImagesAsBase64
			target.ImageFolder = source.ImageFolder
			MELVANIA.Documents.Saving.SaveOptions.Copy(source, target)
			Return target
		End Function

		''' <summary>
		''' Only this method returns the concrete Words type; the Cells, Slides and Mails variants
		''' return the interface, though each still creates its backend's own class.
		''' </summary>
		Public Shared Function ToWordSaveOptions(saveOptions As HtmlSaveOptions) As DalteVik.Words.Saving.HtmlSaveOptions
			Return HtmlSaveOptionsConverter.Copy(Of DalteVik.Words.Saving.HtmlSaveOptions)(saveOptions, New DalteVik.Words.Saving.HtmlSaveOptions())
		End Function

		Public Shared Function ToCellsSaveOptions(saveOptions As HtmlSaveOptions) As IHtmlSaveOptions
			Return HtmlSaveOptionsConverter.Copy(Of DalteVik.Cells.Saving.HtmlSaveOptions)(saveOptions, New DalteVik.Cells.Saving.HtmlSaveOptions())
		End Function

		Public Shared Function ToSlidesSaveOptions(saveOptions As HtmlSaveOptions) As IHtmlSaveOptions
			Return HtmlSaveOptionsConverter.Copy(Of DalteVik.Slides.Saving.HtmlSaveOptions)(saveOptions, New DalteVik.Slides.Saving.HtmlSaveOptions())
		End Function

		Public Shared Function ToMailsSaveOptions(saveOptions As HtmlSaveOptions) As IHtmlSaveOptions
			Return HtmlSaveOptionsConverter.Copy(Of DalteVik.Mails.Saving.HtmlSaveOptions)(saveOptions, New DalteVik.Mails.Saving.HtmlSaveOptions())
		End Function

		''' <summary>
		''' Accepts any IHtmlSaveOptions, not only this class, since Copy reads only interface
		''' members of the source.
		''' </summary>
		Public Shared Function ToPdfSaveOptions(saveOptions As IHtmlSaveOptions) As IHtmlSaveOptions
			Return HtmlSaveOptionsConverter.Copy(Of DalteVik.Pdf.Saving.HtmlSaveOptions)(saveOptions, New DalteVik.Pdf.Saving.HtmlSaveOptions())
		End Function

	End Class

	''' <summary>
	''' Its single constructor is Friend, so it can only be created within this assembly; it carries
	''' no message of its own.
	''' </summary>
	Public Class InvalidSaveOptionsException
		Inherits Exception

		Friend Sub New()
		End Sub

	End Class

	Public Class PdfSaveOptions
		Inherits SaveOptions
		Implements IPdfSaveOptions

		''' <summary>
		''' Fixes the format to Pdf, then applies the shared PDF defaults, so values set afterwards
		''' win.
		''' </summary>
		Public Sub New()
			MyBase.New(SaveFormat.Pdf)
			MELVANIA.Documents.Saving.PdfSaveOptions.SetDefaultValues(Me)
		End Sub

		Public Property Stationery As MELVANIA.Documents.Stationeries.IStationery Implements MELVANIA.Documents.Saving.IStationeryDocumentSaveOptions.Stationery

		<Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
		Public Overridable Property StationeryFirst As IO.Stream
			Get
				' Returns Nothing when Stationery or its First file is missing. The setter needs
				' Stationery to be assigned already, and it stores the stream as a PDF file with
				' an empty name.
				Return Me.Stationery?.First?.Stream
			End Get
			Set(value As IO.Stream)
				Me.Stationery.First = New MELVANIA.IO.File(value, "application/pdf", String.Empty)
			End Set
		End Property

		<Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
		Public Overridable Property StationeryOther As IO.Stream
			Get
				Return Me.Stationery?.Other?.Stream
			End Get
			Set(value As IO.Stream)
				Me.Stationery.Other = New MELVANIA.IO.File(value, "application/pdf", String.Empty)
			End Set
		End Property

		<Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
		Public Property IsStationeryInBackground As Boolean
			Get
				Return If(Me.Stationery?.IsBackground, False)
			End Get
			Set(value As Boolean)
				Me.Stationery.IsBackground = value
			End Set
		End Property

		Public Property EmbedFullFonts As Boolean Implements IPdfSaveOptions.EmbedFullFonts
		Public Property PdfFormat As MELVANIA.Documents.Pdf.PdfFormat Implements IStationeryDocumentSaveOptions.PdfFormat
		Public Property Optimize As Boolean Implements IPdfSaveOptions.Optimize
		Public Property Flatten As Boolean Implements IStationeryDocumentSaveOptions.Flatten

	End Class

	Public Class PdfSaveOptionsConverter

		''' <summary>
		''' Unlike the HTML copy, this sets no property itself; every setting is copied by the
		''' shared PDF helper.
		''' </summary>
		Friend Shared Function Copy(Of T As IPdfSaveOptions)(source As IPdfSaveOptions, target As T) As T
			MELVANIA.Documents.Saving.PdfSaveOptions.Copy(source, target)
			Return target
		End Function

		''' <summary>
		''' Each To method hands a new backend instance to Copy and returns it typed as that
		''' backend's concrete class.
		''' </summary>
		Public Shared Function ToWordSaveOptions(saveOptions As IPdfSaveOptions) As DalteVik.Words.Saving.PdfSaveOptions
			Return PdfSaveOptionsConverter.Copy(Of DalteVik.Words.Saving.PdfSaveOptions)(saveOptions, New DalteVik.Words.Saving.PdfSaveOptions())
		End Function

		Public Shared Function ToCellsSaveOptions(saveOptions As IPdfSaveOptions) As DalteVik.Cells.Saving.PdfSaveOptions
			Return PdfSaveOptionsConverter.Copy(Of DalteVik.Cells.Saving.PdfSaveOptions)(saveOptions, New DalteVik.Cells.Saving.PdfSaveOptions())
		End Function

		Public Shared Function ToSlidesSaveOptions(saveOptions As IPdfSaveOptions) As DalteVik.Slides.Saving.PdfSaveOptions
			Return PdfSaveOptionsConverter.Copy(Of DalteVik.Slides.Saving.PdfSaveOptions)(saveOptions, New DalteVik.Slides.Saving.PdfSaveOptions())
		End Function

		Public Shared Function ToMailsSaveOptions(saveOptions As IPdfSaveOptions) As DalteVik.Mails.Saving.PdfSaveOptions
			Return PdfSaveOptionsConverter.Copy(Of DalteVik.Mails.Saving.PdfSaveOptions)(saveOptions, New DalteVik.Mails.Saving.PdfSaveOptions())
		End Function

		Public Shared Function ToPdfSaveOptions(saveOptions As IPdfSaveOptions) As DalteVik.Pdf.Saving.PdfSaveOptions
			Return PdfSaveOptionsConverter.Copy(Of DalteVik.Pdf.Saving.PdfSaveOptions)(saveOptions, New DalteVik.Pdf.Saving.PdfSaveOptions())
		End Function

		Public Shared Function ToImagingSaveOptions(saveOptions As IPdfSaveOptions) As DalteVik.Imaging.Saving.PdfSaveOptions
			Return PdfSaveOptionsConverter.Copy(Of DalteVik.Imaging.Saving.PdfSaveOptions)(saveOptions, New DalteVik.Imaging.Saving.PdfSaveOptions())
		End Function

	End Class

	Public Class PostSaveEventArgs
		Inherits System.EventArgs

		Public Sub New(documentStream As IO.Stream)
			Me.DocumentStream = documentStream
		End Sub

		''' <summary>
		''' With the one-argument constructor DocumentProperties stays Nothing, and since it is
		''' read-only only this overload can set it; DocumentStream stays writable for handlers.
		''' </summary>
		Public Sub New(documentStream As IO.Stream, documentProperties As DocumentProperties)
			Me.New(documentStream)
			_documentProperties = documentProperties
		End Sub

		Public Property DocumentStream As IO.Stream

		Public ReadOnly Property DocumentProperties As DocumentProperties

	End Class

End Namespace
