' Wraps an Aspose PDF document as a MELVANIA document. The shared constructor applies the PDF
' license before any instance exists. The public constructors load from a path, stream or IFile,
' while the Friend constructor adopts an existing Aspose document. Adopted documents are flagged
' internal, so Close leaves their disposal to whoever created them.
#Region " Imports "

Imports System.IO
Imports DalteVik.Exceptions
Imports DalteVik.Pdf.Handlers
Imports DalteVik.Pdf.Saving
Imports Aspose.Pdf
Imports Aspose.Pdf.Text
Imports MELVANIA.Core
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Loading
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Pdf.Actions
Imports MELVANIA.Documents.Saving
Imports MELVANIA.IO
Imports MELVANIA.Xml

#End Region

Namespace Pdf

	<Serializable>
	Partial Public Class DocumentBase
		Inherits DocumentBase(Of Aspose.Pdf.Document, LoadOptions, LoadOptions)
		Implements MELVANIA.Documents.Pdf.IDocument, IStandardPdfDocument, IMetadataProvider(Of DocumentProperties), MELVANIA.Documents.Pdf.IPdfDocumentMetadataProvider

#Region " Construction "

		''' <summary>
		''' Runs once, before the first instance is created or any shared member is used, so every
		''' load and every CreateDocument call happens under the license.
		''' </summary>
		Shared Sub New()
			License.SetLicense(License.LicenseType.PDF)
		End Sub

		Friend Sub New()
		End Sub

		Public Sub New(ByVal path As String)
			Load(path)
		End Sub

		Public Sub New(ByVal stream As Global.System.IO.Stream)
			MyBase.Load(stream)
		End Sub

		Public Sub New(ByVal file As IFile)
			Load(file)
		End Sub

		Friend Sub New(ByVal document As Aspose.Pdf.Document)
			MyBase.New()
			SetDocument(document)
			' Marks the Aspose document as not owned by this wrapper, so Close skips disposing it.
			IsInternalDocument = True
		End Sub

#End Region

#Region " Public Methods "

		Public Shared Function CreateDocument() As DocumentBase
			Return Owning(New DocumentBase(New Aspose.Pdf.Document()))
		End Function

#End Region

#Region " Metadata "

		Public ReadOnly Property DocumentMetadata As MELVANIA.Documents.Pdf.IDocumentMetadata Implements MELVANIA.Documents.Pdf.IDocument.DocumentMetadata
			Get
				Return _PdfMetadata
			End Get
		End Property

#End Region

		Public ReadOnly Property PdfFormat As MELVANIA.Documents.Pdf.PdfFormat Implements MELVANIA.Documents.Pdf.IDocument.PdfFormat
			Get
				Return (Document?.PdfFormat.ToPdfFormat()).Value
			End Get
		End Property
	End Class

End Namespace
