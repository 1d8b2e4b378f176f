' Reports whether a string, read as XML content, contains no text at all. Writing changes nothing
' and returns the current value.
Namespace Convert

<ConvertClass("StringNodeIsEmpty")> _
Public Class StringNodeIsEmptyConvert
    Inherits ConvertBase(Of String, Boolean)

    Public Sub New()
        MyBase.New(False)
    End Sub
    Public Overrides Function ConvertFrom(ByVal value As String) As Boolean
		Dim tempDoc As New Xml.XmlDocument
		Dim root As Xml.XmlNode = tempDoc.CreateNode(Xml.XmlNodeType.Element, "root", Nothing)
		If value Is Nothing Then
			value = "" 'Allow null values
		End If
		tempDoc.AppendChild(root)
		' Malformed XML throws an XmlException here. "<a><b/></a>" gives True and "<a>x</a>" gives
		' False.
		root.InnerXml = value
		Return root.InnerText = ""
    End Function
    Public Overrides Function ConvertTo(ByVal value As Boolean, ByVal currentValue As String) As String
		Return currentValue
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return False
    End Function
End Class
End Namespace
