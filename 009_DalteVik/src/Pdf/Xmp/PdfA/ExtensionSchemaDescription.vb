Imports asposePdf = Aspose.Pdf
Imports Documents = MELVANIA.Documents

Namespace Pdf.Xmp.PdfA

  ''' <summary>
  ''' Wraps an Aspose PDF/A extension schema description, and every property reads through to
  ''' AsposeObject.
  ''' </summary>
  <Diagnostics.DebuggerDisplay("Prefix={Prefix}, Namespace={Namespace}")>
  Public Class ExtensionSchemaDescription
    Implements Documents.Pdf.Xmp.PdfA.IExtensionSchemaDescription

    ''' <summary>
    ''' Holds the Aspose object passed to the Friend constructor by reference, so changes to either
    ''' are seen by both.
    ''' </summary>
    Friend AsposeObject As Aspose.Pdf.XmpPdfAExtensionSchemaDescription

    Public Sub New(prefix As String, [namespace] As String)
      ' Uses an empty description.
      Me.New(prefix, [namespace], String.Empty)
    End Sub

    Public Sub New(prefix As String, [namespace] As String, description As String)
      Me.New(New asposePdf.XmpPdfAExtensionSchemaDescription(prefix, [namespace], description))
    End Sub

    Friend Sub New(schemaDescription As Aspose.Pdf.XmpPdfAExtensionSchemaDescription)
      Me.AsposeObject = schemaDescription
    End Sub

    Friend Sub New(schemaDescription As Documents.Pdf.Xmp.PdfA.IExtensionSchemaDescription)
      ' Copies prefix, namespace and description from any implementation into a new Aspose object,
      ' so later changes to the source are not reflected here.
      Me.New(schemaDescription.Prefix, schemaDescription.Namespace, schemaDescription.Description)
    End Sub

    Public ReadOnly Property Prefix As String Implements Documents.Pdf.Xmp.PdfA.IExtensionSchemaDescription.Prefix
      Get
        ' The null-conditional access yields Nothing when AsposeObject was never set.
        Return Me.AsposeObject?.Prefix
      End Get
    End Property

    Public ReadOnly Property [Namespace] As String Implements Documents.Pdf.Xmp.PdfA.IExtensionSchemaDescription.Namespace
      Get
        ' Reads Aspose's NamespaceURI.
        Return Me.AsposeObject?.NamespaceURI
      End Get
    End Property

    Public ReadOnly Property Description As String Implements Documents.Pdf.Xmp.PdfA.IExtensionSchemaDescription.Description
      Get
        Return Me.AsposeObject?.Description
      End Get
    End Property


    ''' <summary>
    ''' Forwarding aliases for DefaultExtensionSchemaDescriptions; each getter reads the target
    ''' property on every call and holds no state of its own.
    ''' </summary>
    Public Class Predefined
      <Obsolete("2022-08-15 jdoe: Use BS.Documents.Pdf.Xmp.PdfA.DefaultExtensionSchemaDescriptions.DublinCore instead!")>
      Public Shared ReadOnly Property DublinCore As Documents.Pdf.Xmp.PdfA.IExtensionSchemaDescription
        Get
          Return Documents.Pdf.Xmp.PdfA.DefaultExtensionSchemaDescriptions.DublinCore
        End Get
      End Property

      <Obsolete("2022-08-15 jdoe: Use BS.Documents.Pdf.Xmp.PdfA.DefaultExtensionSchemaDescriptions.RalsaliaSoftware instead!")>
      Public Shared ReadOnly Property TelteRia As Documents.Pdf.Xmp.PdfA.IExtensionSchemaDescription
        Get
          Return Documents.Pdf.Xmp.PdfA.DefaultExtensionSchemaDescriptions.RalsaliaSoftware
        End Get
      End Property
    End Class

  End Class

End Namespace
