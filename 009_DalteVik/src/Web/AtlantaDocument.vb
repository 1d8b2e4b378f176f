' Wraps an Aspose HTML document loaded from a file path. The root element's inner markup is
' exposed as editable text, and the head's meta elements are exposed as a default indexer keyed by
' name. Lookups and inserts both work on the first head element. Saving writes only the root's
' inner markup, so the html tag itself is not written. Disposing this object disposes the wrapped
' document.
Option Compare Text

Imports Aspose.Html
Imports Aspose.Html.Collections

Namespace Web
Public Class AtlantaDocument
    Implements IDisposable

    Friend Property _HtmlDocument As HTMLDocument

    Private Const ElementTag_Head As String = "head"
    Private Const ElementTag_Meta As String = "meta"

#Region " HTML Content "

    Public Property HTMLText As String
        Get
            Return _HtmlDocument.DocumentElement.InnerHTML
        End Get
        Set(value As String)
            _HtmlDocument.DocumentElement.InnerHTML = value
        End Set
    End Property

#End Region

#Region " Meta Elements "

    ''' <summary>
    ''' Reading a name with no matching meta gives an empty string, so a missing element and empty
    ''' content look the same. Writing a missing name creates the element first.
    ''' </summary>
    Default Public Property MetaElementContent(metaElementName As String) As String
        Get
            Dim element = CType(GetMetaElement(metaElementName), HTMLMetaElement)
            If element Is Nothing Then Return String.Empty
            Return element.Content
        End Get
        Set(value As String)
            Dim element = CType(GetMetaElement(metaElementName), HTMLMetaElement)

            If element Is Nothing Then
                ' Create a new Element.
                element = CType(_HtmlDocument.CreateElement(ElementTag_Meta), HTMLMetaElement)
                element.Name = metaElementName
                ' LINQ First fails when the document has no head element.
                _HtmlDocument.GetElementsByTagName(ElementTag_Head).First.AppendChild(element)
            End If

            element.Content = value
        End Set
    End Property

    Private Function GetMetaElement(metaElementName As String) As HTMLElement
        Dim metaElement As HTMLMetaElement = Nothing
        Dim collection As HTMLCollection = _HtmlDocument.GetElementsByTagName(ElementTag_Head).First.GetElementsByTagName(ElementTag_Meta)
        For Each element As HTMLMetaElement In collection
            ' Option Compare Text makes this name match case-insensitive. The loop never exits
            ' early, so the last matching meta wins.
            If element.Name = metaElementName Then metaElement = element
        Next
        Return metaElement
    End Function

#End Region

#Region " Constructors "

    Public Sub New(path As String)
        ' Set Aspose license.
        License.SetLicense(License.LicenseType.Html)

        ' Load HTML Document.
        _HtmlDocument = New HTMLDocument(path)
    End Sub

#End Region

#Region " Methods "

    Public Sub Save(path As String)
        ' StreamWriter overwrites any existing file and uses its default UTF-8 encoding.
        Using sr = New Global.System.IO.StreamWriter(path)
            sr.Write(_HtmlDocument.DocumentElement.InnerHTML)
            sr.Close()
        End Using
    End Sub

#End Region

#Region " IDisposable Support "

    Private disposedValue As Boolean ' To detect redundant calls

    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The flag makes repeated Dispose calls do nothing.
        If Not disposedValue Then
            If disposing AndAlso _HtmlDocument IsNot Nothing Then
                _HtmlDocument.Dispose()
            End If
            disposedValue = True
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
End Namespace
