' Wraps an Aspose XMP PDF/A extension object behind IExtension. Description and Value are read
' straight from the wrapped object and return Nothing when no object is wrapped. Writing Value and
' building XML go through Invoker, and both do nothing without a wrapped object.
Imports AsposeObject = Aspose.Pdf.XmpPdfAExtensionObject
Imports IExtension = MELVANIA.Documents.Pdf.Xmp.PdfA.IExtension
Namespace Pdf.Xmp.PdfA
    <DebuggerDisplay("Value={Value}")>
    Public MustInherit Class Extension
        Implements IExtension
        ''' <summary>
        ''' ExtensionSchema adds and removes exactly this instance in its Aspose schema, so a
        ''' wrapper and its Aspose entry stay linked only while this reference is the same object.
        ''' </summary>
        Friend ReadOnly AsposeObject As Aspose.Pdf.XmpPdfAExtensionObject
        Friend Sub New(extensionObject As AsposeObject)
            Me.AsposeObject = extensionObject
        End Sub
        Public ReadOnly Property Description As String Implements IExtension.Description
            Get
                Return Me.AsposeObject?.Description
            End Get
        End Property
        Public Property Value As String Implements IExtension.Value
            Get
                Return Me.AsposeObject?.Value
            End Get
            Set(value As String)
                If Not Me.AsposeObject Is Nothing Then
                    Invoker.Invoke(Sub()
                                       Me.AsposeObject.Value = value
                                   End Sub)
                End If
            End Set
        End Property
        Public Function GetXml(xmlDocument As Xml.XmlDocument) As List(Of Xml.XmlElement)
            Return Invoker.InvokeIfNotNothing(Of AsposeObject, List(Of Xml.XmlElement))(Me.AsposeObject, Function(x) x.GetXml(xmlDocument))
        End Function
    End Class
End Namespace
