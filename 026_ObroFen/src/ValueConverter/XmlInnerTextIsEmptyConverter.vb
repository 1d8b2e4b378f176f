Imports System.Xml

Namespace ValueConverter
  ''' <summary>
  ''' Checks if a XMLElement is empty.
  ''' </summary>
  ''' <remarks></remarks>
  Public Class XmlInnerTextIsEmptyConverter
    Implements ObroFen.Interfaces.IValueConverter(Of String, Boolean)

    ''' <summary>
    ''' Checks is the XMLElement as content or not.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet.</param>
    ''' <param name="value">Specifies the underlying value to convert.</param>
    ''' <returns>True (no content) or False (content).</returns>
    Public Function Convert(ByVal serviceProvider As System.IServiceProvider, ByVal value As String) As Boolean Implements ObroFen.Interfaces.IValueConverter(Of String, Boolean).Convert
      ' A new document is created on every call, unlike the shared document in
      ' XmlNodeBaseConverter.
      Dim xmlDoc As New XmlDocument
      Dim xmlRoot = xmlDoc.CreateNode(XmlNodeType.Element, "root", Nothing)
      xmlDoc.AppendChild(xmlRoot)
      ' Nothing is treated as empty. Malformed XML throws an XmlException here.
      xmlRoot.InnerXml = If(value Is Nothing, "", value)
      ' Only text counts as content. For example, <a x="1"/> has no text and gives True.
      Return xmlRoot.InnerText = ""
    End Function

    ''' <summary>
    ''' Returns always the currentValue because a Isempty check can´t be reversed.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet back.</param>
    ''' <param name="value">Specifies the value to convert back with <paramref name="currentValue">currentValue</paramref>.</param>
    ''' <param name="currentValue">Specifies the current underlying value which should be modified.</param>
    ''' <returns>The modified result of the <paramref name="value">value</paramref> and <paramref name="currentValue">currentValue</paramref> converted back.</returns>
    Public Function ConvertBack(serviceProvider As System.IServiceProvider, value As Boolean, currentValue As String) As String Implements ObroFen.Interfaces.IValueConverter(Of String, Boolean).ConvertBack
      ' Returning currentValue means a write-back never changes the stored XML.
      Return currentValue
    End Function

    ''' <summary>
    ''' Gets whether this converter requires a non-null <see>IServiceProvider</see>.
    ''' </summary>
    Public ReadOnly Property ServiceProviderRequired As Boolean Implements ObroFen.Interfaces.IValueConverter(Of String, Boolean).ServiceProviderRequired
      Get
        Return False
      End Get
    End Property
  End Class
End Namespace
