' PDF save settings for workbooks. Defaults come from the shared PDF options, and conversion
' produces Aspose.Cells.PdfSaveOptions carrying the page range and a compliance level. The
' obsolete stationery properties read and write the Stationery object's first page, its other
' pages and its background flag.
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Stationeries
Imports MELVANIA.IO

Namespace Cells.Saving
  Public Class PdfSaveOptions
    Inherits SaveOptions
    Implements IPdfSaveOptions

    Public Sub New()
      MyBase.New(SaveFormat.Pdf)
      MELVANIA.Documents.Saving.PdfSaveOptions.SetDefaultValues(Me)
    End Sub

    ''' <summary>
    ''' PageIndex and PageCount are inherited values passed as they stand; compliance is derived
    ''' from PdfFormat.
    ''' </summary>
    Protected Overrides Function ConvertSaveOptions() As Object
      Return New Aspose.Cells.PdfSaveOptions() _
        With {.PageIndex = PageIndex,
              .PageCount = PageCount,
              .Compliance = GetCompilance()}
    End Function
    Private Function GetCompilance() As Aspose.Cells.Rendering.PdfCompliance
      ' PDF_A_2B is mapped to PdfA1a and PDF_A_1B to PdfA1b; every other format yields no
      ' compliance.
      Select Case Me.PdfFormat
        Case PdfFormat.PDF_A_2B
          Return Aspose.Cells.Rendering.PdfCompliance.PdfA1a
        Case PdfFormat.PDF_A_1B
          Return Aspose.Cells.Rendering.PdfCompliance.PdfA1b
        Case Else
          Return Aspose.Cells.Rendering.PdfCompliance.None
      End Select
    End Function

    Public Property EmbedFullFonts As Boolean Implements IPdfSaveOptions.EmbedFullFonts
    Public Property PdfFormat As PdfFormat Implements IPdfSaveOptions.PdfFormat
    Public Property Optimize As Boolean Implements IPdfSaveOptions.Optimize
    Public Property Flatten As Boolean Implements IPdfSaveOptions.Flatten
    Public Property Stationery As IStationery Implements IPdfSaveOptions.Stationery

#Region "From IStationerySaveOptions"
    <Obsolete("2022-04-12 jdo: Use Stationery As MELVANIA.Documents.IStationery instead!")>
    Public Overridable Property StationeryFirst As System.IO.Stream
      Get
        ' Returns Nothing when Stationery or its first page is Nothing.
        Return Me.Stationery?.First?.Stream
      End Get
      Set
        ' The setter dereferences Stationery directly, so Stationery must be assigned first. The
        ' stream is wrapped as a PDF file with an empty name.
        Me.Stationery.First = New MELVANIA.IO.File(Value, "application/pdf", String.Empty)
      End Set
    End Property
    <Obsolete("2022-04-12 jdo: Use Stationery As MELVANIA.Documents.IStationery instead!")>
    Public Overridable Property StationeryOther As System.IO.Stream
      Get
        Return Me.Stationery?.Other?.Stream
      End Get
      Set
        Me.Stationery.Other = New MELVANIA.IO.File(Value, "application/pdf", String.Empty)
      End Set
    End Property
    <Obsolete("2022-04-12 jdo: Use Stationery As MELVANIA.Documents.IStationery instead!")>
    Public Property IsStationeryInBackground As Boolean
      Get
        ' Reports False when no Stationery is assigned.
        Return If(Me.Stationery?.IsBackground, False)
      End Get
      Set
        Me.Stationery.IsBackground = Value
      End Set
    End Property
#End Region
  End Class
End Namespace
