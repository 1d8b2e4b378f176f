' Builds Aspose.Words PDF save options that carry a chosen PDF compliance level and a
' custom-property export mode. The constructor fixes the format to PDF and applies shared
' defaults. Callers then set Compliance, Stationery and CustomPropertiesExport, and
' ConvertSaveOptions maps them onto a fresh Aspose PdfSaveOptions together with the page set. The
' obsolete stream properties are thin views over Stationery.
Imports MELVANIA.Documents.Stationeries
Imports DalteVik.Saving

Namespace Words.Saving
	''' <summary>
	''' PdfSaveOptions including XMP metadata stream (for PDF/A-3)
	''' </summary>
	Public Class CompliancePdfSaveOptions
		Inherits SaveOptions
		Implements IStationeryProvider
		Implements ICustomPropertiesExport

		Public Sub New()
			MyBase.New(MELVANIA.Documents.Saving.SaveFormat.Pdf)
			' This runs after MyBase.New, so any value these defaults set wins over what the base
			' constructor set.
			MELVANIA.Documents.Saving.SaveOptions.SetDefaultValues(Me)
		End Sub

		Public Property Compliance As PdfCompliance

		Public Property Stationery As IStationery Implements IStationeryProvider.Stationery

		<Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")> _
		Public Overridable Property StationeryFirst() As System.IO.Stream
			Get
				Return Stationery?.First?.Stream
			End Get
			Set(value As System.IO.Stream)
				' The setters dereference Stationery without a null check, so a Stationery must be
				' assigned before any obsolete setter is used; the getters instead return Nothing
				' or False.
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

		''' <summary>
		''' Gets or sets a value that specifies how custom document properties should be saved.
		''' </summary>
		Public Property CustomPropertiesExport As DalteVik.Saving.CustomPropertiesExport Implements ICustomPropertiesExport.CustomPropertiesExport

		''' <summary>
		''' Creates appropriate Aspose.Words.Saving.SaveOptions from SaveOptions.
		''' </summary>
		Protected Overrides Function ConvertSaveOptions() As Object
			Dim options = New Aspose.Words.Saving.PdfSaveOptions()
			options.PageSet = CreateWordsPageSet()
			' Both enum values go through extension conversions rather than a direct cast.
			options.CustomPropertiesExport = CustomPropertiesExport.ToAsposeCustomPropertiesExport()
			options.Compliance = Compliance.ToAsposePdfCompliance()
			Return options
		End Function
	End Class
End Namespace
