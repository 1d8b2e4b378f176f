' Configures how a Word document is saved as PDF and turns that configuration into an
' Aspose.Words.Saving.PdfSaveOptions. The constructor fixes the format to PDF, applies the shared
' IPdfSaveOptions defaults and then sets metadata export. Callers adjust the properties, and
' ConvertSaveOptions copies font embedding, page set, form-field preservation, custom-property
' export and field updating onto a fresh Aspose object.
Imports MELVANIA.Documents.Stationeries
Imports DalteVik.Words.Saving

Namespace Words.Saving
	Public Class PdfSaveOptions
		Inherits SaveOptions
		Implements MELVANIA.Documents.Saving.IPdfSaveOptions
		Implements DalteVik.Saving.ICustomPropertiesExport

		Public Property EmbedFullFonts As Boolean Implements MELVANIA.Documents.Saving.IPdfSaveOptions.EmbedFullFonts

		Public Property PdfFormat As MELVANIA.Documents.Pdf.PdfFormat Implements MELVANIA.Documents.Saving.IPdfSaveOptions.PdfFormat
		Public Property Optimize As Boolean Implements MELVANIA.Documents.Saving.IPdfSaveOptions.Optimize
		Public Property Flatten As Boolean Implements MELVANIA.Documents.Saving.IPdfSaveOptions.Flatten

		''' <summary>
		''' The obsolete getters below tolerate a missing Stationery and return Nothing or False,
		''' but their setters need a Stationery assigned first.
		''' </summary>
		Public Property Stationery As IStationery Implements IStationeryProvider.Stationery

		<Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")> _
		Public Overridable Property StationeryFirst() As System.IO.Stream
			Get
				Return Stationery?.First?.Stream
			End Get
			Set(value As System.IO.Stream)
				Me.Stationery.First = New MELVANIA.IO.File(value, "application/pdf", String.Empty)
			End Set
		End Property

		<Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")> _
		Public Overridable Property StationeryOther() As System.IO.Stream
			Get
				Return Stationery?.Other?.Stream
			End Get
			Set(value As System.IO.Stream)
				Me.Stationery.Other = New MELVANIA.IO.File(value, "application/pdf", String.Empty)
			End Set
		End Property

		<Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")> _
		Public Property IsStationeryInBackground As Boolean
			Get
				Return If(Stationery?.IsBackground, False)
			End Get
			Set(value As Boolean)
				Me.Stationery.IsBackground = value
			End Set
		End Property

		Private _PreserveFormFields As Boolean
		''' <summary>
		''' If this is false all form fields are automatically converted to static content.
		''' </summary>
		Public Property PreserveFormFields As Boolean
			Get
				Return _PreserveFormFields
			End Get
			Set(value As Boolean)
				_PreserveFormFields = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets a value that specifies how custom document properties should be saved.
		''' </summary>
		Public Property CustomPropertiesExport As DalteVik.Saving.CustomPropertiesExport Implements DalteVik.Saving.ICustomPropertiesExport.CustomPropertiesExport

		Sub New()
			MyBase.New(MELVANIA.Documents.Saving.SaveFormat.Pdf)
			MELVANIA.Documents.Saving.PdfSaveOptions.SetDefaultValues(DirectCast(Me, MELVANIA.Documents.Saving.IPdfSaveOptions))
			' This is set after the shared defaults, so Metadata is the starting export mode
			' whatever those defaults chose.
			CustomPropertiesExport = DalteVik.Saving.CustomPropertiesExport.Metadata
		End Sub

		Protected Overrides Function ConvertSaveOptions() As Object
			Dim options = New Aspose.Words.Saving.PdfSaveOptions() With {
				.EmbedFullFonts = EmbedFullFonts
			}
			options.PageSet = CreateWordsPageSet()
			options.PreserveFormFields = PreserveFormFields
			' The value is assigned across enum types, so it carries over by its number: None is
			' 0, Standard is 1 and Metadata is 2.
			options.CustomPropertiesExport = CustomPropertiesExport
			' UpdateFields defaults to True from the Words SaveOptions base constructor.
			options.UpdateFields = UpdateFields
			Return options
		End Function
	End Class
End Namespace
