Imports System.Xml

''' <summary>
''' Verwalten von XML-Strings als Eigenschaften
''' </summary>
Public Class StringNode
    ''' <summary>
    ''' All values are child elements of one root element. The root tag itself never appears in
    ''' NodeInnerXML or ToString.
    ''' </summary>
    Private xmlDoc As XmlDocument
    Private _rootNode As XmlElement

    ''' <summary>
    ''' Standardkonstruktor
    ''' </summary>
    Public Sub New()
        Init()
    End Sub

    ''' <summary>
    ''' Konstrukto mit Inhalt, der gleichzeitig als InnerText zu interpretieren ist
    ''' </summary>
    Public Sub New(ByVal innerXML As String)
        Init()

        ' Nothing and "" both give an empty root. The text is parsed as XML, so malformed markup
        ' throws.
        If innerXML = Nothing Then
            NodeInnerXML = ""
        Else
            NodeInnerXML = innerXML
        End If
    End Sub

    ''' <summary>
    ''' Konstruktor mit knoten und Textelement
    ''' </summary>
    ''' <param name="tag">Knoten-Tag</param>
    ''' <param name="value">Wert innerhalb des Knotens</param>
    Public Sub New(ByVal tag As String, ByVal value As String)
        Init()
        ' tag must be a valid element name. value is stored as text, so markup characters in it
        ' are escaped.
        Dim newChild As XmlNode = xmlDoc.CreateNode(XmlNodeType.Element, tag, Nothing)
        newChild.InnerText = value
        _rootNode.AppendChild(newChild)
    End Sub

    ''' <summary>
    ''' Erzeugt das Grundelement root im Zugrifssobjekt.
    ''' </summary>
    Private Sub Init()
        xmlDoc = New XmlDocument()
        _rootNode = CType(xmlDoc.CreateNode(XmlNodeType.Element, "root", Nothing), XmlElement)
        xmlDoc.AppendChild(_rootNode)
    End Sub

    ''' <summary>
    ''' Interpretierbarer Inhalt
    ''' </summary>
    Public Property NodeInnerXML() As String
        Get
            Return _rootNode.InnerXml
        End Get
        Set(ByVal value As String)
            ' Assigning InnerXml replaces all children, so an unchanged value is not assigned and
            ' existing child nodes stay in place.
            If _rootNode.InnerXml <> value Then _rootNode.InnerXml = value
        End Set
    End Property

    ''' <summary>
    ''' Paramterzugriff auf das erste Vorkommen eines Knotens
    ''' </summary>
    ''' <param name="nodeName">InnerText-Eigenschaft des gesuchten Knotens</param>
    ''' <remarks>bei nothing gibt es den Knoten nicht</remarks>
    Default Public Property InnerValue(ByVal nodeName As String) As String
        Get
            Return InnerValue(nodeName, 0)
        End Get
        Set(ByVal value As String)
            InnerValue(nodeName, 0) = value
        End Set
    End Property

    ''' <summary>
    ''' Paramterzugriff auf Knoten
    ''' </summary>
    ''' <param name="nodeName">InnerText-Eigenschaft des gesuchten Knotens</param>
    ''' <param name="index">Nummer des gefundenen Knotens</param>
    ''' <remarks>bei nothing gibt es den Knoten nicht</remarks>
    Default Public Property InnerValue(ByVal nodeName As String, ByVal index As Integer) As String
        Get
            ' nodeName is an XPath expression relative to root. Fewer than index + 1 matches
            ' return Nothing.
            Dim nodes As XmlNodeList = _rootNode.SelectNodes(nodeName)
            If nodes.Count > index Then
                Return nodes.Item(index).InnerText
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As String)
            If nodeName = "" Then Return
            Dim nodes As XmlNodeList = _rootNode.SelectNodes(nodeName)
            Dim targetNode As XmlNode = Nothing
            If nodes.Count > index Then
                targetNode = nodes.Item(index)
            End If
            If targetNode Is Nothing Then
                ' Missing elements are appended up to index. Setting index 2 with no match creates
                ' three elements and fills only the last. They take nodeName literally as element
                ' name, so this path needs a plain name, not a path.
                For i As Integer = nodes.Count To index
                    targetNode = xmlDoc.CreateNode(XmlNodeType.Element, nodeName, Nothing)
                    _rootNode.AppendChild(targetNode)
                Next
            End If
            targetNode.InnerText = value
        End Set
    End Property

    ''' <summary>
    ''' Anzahl der vorhandenen Elemente eines angegebenen Namens
    ''' </summary>
    ''' <param name="nodeName">Name des Elements</param>
    ''' <returns>Anzahl der vorhandenen Elemente eines angegebenen Namens</returns>
    Public Function InnerValueCount(ByVal nodeName As String) As Integer
        If _rootNode Is Nothing Then Return 0
        Return _rootNode.SelectNodes(nodeName).Count
    End Function

    ''' <summary>
    ''' Liefert den InnerXml des Dokuments
    ''' </summary>
    Public Overrides Function ToString() As String
        If _rootNode Is Nothing Then Return Nothing
        ' Returns the content without the root tag, which New(innerXML) accepts to rebuild the
        ' same content.
        Return _rootNode.InnerXml
    End Function

End Class
