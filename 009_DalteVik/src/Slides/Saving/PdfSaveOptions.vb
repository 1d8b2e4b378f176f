' PDF save options for presentations. The constructor sets the Pdf format and the shared defaults.
' ConvertSaveOptions builds Aspose.Slides PdfOptions from EmbedFullFonts and a compliance level
' derived from PdfFormat. The Stationery object holds the stationery files, and the obsolete
' stream properties read and write through it.
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Stationeries
Imports MELVANIA.IO


Namespace Slides.Saving

	Public Class PdfSaveOptions
		Inherits SaveOptions
		Implements IPdfSaveOptions

		Public Sub New()
			' The format is fixed to Pdf before the shared defaults are applied, so the documented
			' defaults below hold until a caller changes them.
			MyBase.New(SaveFormat.Pdf)
			MELVANIA.Documents.Saving.PdfSaveOptions.SetDefaultValues(Me)
		End Sub

		Protected Overrides Function ConvertSaveOptions() As Object
			Return New Aspose.Slides.Export.PdfOptions() With {
			.EmbedFullFonts = Me.EmbedFullFonts,
			.Compliance = Me.GetCompilance()
			}
		End Function

		''' <summary>
		''' Every PdfFormat other than PDF_A_1A, including the default None, yields Pdf15.
		''' </summary>
		Private Function GetCompilance() As Aspose.Slides.Export.PdfCompliance
			Select Case Me.PdfFormat
				Case PdfFormat.PDF_A_1A : Return Aspose.Slides.Export.PdfCompliance.PdfA1b
				Case Else : Return Aspose.Slides.Export.PdfCompliance.Pdf15
			End Select
		End Function

		''' <summary>Default: <c><see langword="false"/></c></summary>
		Public Property EmbedFullFonts As Boolean Implements IPdfSaveOptions.EmbedFullFonts
		''' <summary>Default: <c><see cref="Pdf.PdfFormat"/>.None</c></summary>
		Public Property PdfFormat As PdfFormat Implements IStationeryDocumentSaveOptions.PdfFormat
		''' <summary>Default: <c><see langword="false"/></c></summary>
		Public Property Optimize As Boolean Implements IPdfSaveOptions.Optimize
		''' <summary>Default: <c><see langword="false"/></c></summary>
		Public Property Flatten As Boolean Implements IStationeryDocumentSaveOptions.Flatten


		Public Property Stationery As IStationery Implements IStationeryDocumentSaveOptions.Stationery

#Region " Obsolete "

#Disable Warning BC40000
		<Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
		Public Overridable Property StationeryFirst As IO.Stream
			Get
				' Returns Nothing when no Stationery or no first file is set. The setter needs
				' Stationery to exist and stores the stream as a PDF file with an empty name.
				Return Me.Stationery?.First?.Stream
			End Get
			Set(value As IO.Stream)
				Me.Stationery.First = New File(value, "application/pdf", String.Empty)
			End Set
		End Property

		<Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
		Public Overridable Property StationeryOther As IO.Stream
			Get
				Return Me.Stationery?.Other?.Stream
			End Get
			Set(value As IO.Stream)
				Me.Stationery.Other = New File(value, "application/pdf", String.Empty)
			End Set
		End Property

		<Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
		Public Property IsStationeryInBackground As Boolean
			Get
				' Reads False when no Stationery is set.
				Return If(Me.Stationery?.IsBackground, False)
			End Get
			Set(value As Boolean)
				Me.Stationery.IsBackground = value
			End Set
		End Property
#Enable Warning BC40000

#End Region

	End Class

End Namespace
