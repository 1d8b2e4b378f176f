Imports System.Xml

Namespace ValueConverter.Generic
  ''' <summary>
  ''' Provides a static convert to convert a String as a Xml root where it searches for a Child Element and returns its content.
  ''' </summary>
  ''' <typeparam name="TValue">Type that should be converted.</typeparam>
  Public Class XmlNodeBaseConverter(Of TValue)
    Implements ObroFen.Interfaces.IValueConverter(Of String, TValue)

    ''' <summary>
    ''' Shared by all instances with the same TValue. It only creates detached elements and never
    ''' contains any.
    ''' </summary>
    Private Shared _xmlDoc As XmlDocument = New XmlDocument
    Protected _nodeName As String

    ''' <param name="nodeName">Specifies the name of the Element to look for.</param>
    Public Sub New(nodeName As String)
      Me._nodeName = nodeName
    End Sub

    ''' <summary>
    ''' Returns the InnerText content of the defined Element.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a ServiceProvider where this ValueConverter gets called from.</param>
    ''' <param name="value">Specifies the string to convert.</param>
    Public Function Convert(serviceProvider As System.IServiceProvider, value As String) As TValue Implements ObroFen.Interfaces.IValueConverter(Of String, TValue).Convert
      ' Nothing or empty input, or an empty node name, gives the default for TValue.
      If value <> "" AndAlso Me._nodeName <> "" Then
        ' Wrapping in an element lets the stored string be a fragment with several top-level
        ' elements.
        Dim node As XmlNode = XmlNodeBaseConverter(Of TValue)._xmlDoc.CreateElement("Main")
        ' Malformed XML throws an XmlException here; it is not caught.
        node.InnerXml = value
        ' Both \ and / separate path levels. For example, "A/B" finds child B of the first A, and
        ' a missing level leaves node Nothing.
        For Each nodePart In Me._nodeName.Split("\"c, "/"c)
          If node Is Nothing Then Exit For
          node = node.Item(nodePart)
        Next
        Return Me.Convert(serviceProvider, node)
      End If
      Return Nothing
    End Function

    ''' <summary>
    ''' Creates a new value based on the specified source content.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a ServiceProvider where this ValueConverter gets called from.</param>
    ''' <param name="node">Specified the node that should be evalutaed.</param>
    ''' <returns>A create a... value.</returns>
    ''' <remarks>To evaluate the content of the node the InnerText gets used. Override this method to create value from the node.</remarks>
    Protected Overridable Function Convert(ByVal serviceProvider As System.IServiceProvider, ByVal node As System.Xml.XmlNode) As TValue
      ' A missing node converts Nothing, which gives the default for TValue.
      Return CType(CObj(node?.InnerText), TValue)
    End Function

    ''' <summary>
    ''' Returns the origingal String.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a ServiceProvider where this ValueConverter gets called from.</param>
    ''' <param name="value">Specifies the value to convert back with <paramref name="currentValue">currentValue</paramref>.</param>
    ''' <param name="currentValue">Specifies the current underlying value which should be modified.</param>
    Public Function ConvertBack(serviceProvider As System.IServiceProvider, value As TValue, currentValue As String) As String Implements ObroFen.Interfaces.IValueConverter(Of String, TValue).ConvertBack
      Dim sourceDoc As XmlNode = XmlNodeBaseConverter(Of TValue)._xmlDoc.CreateElement("Main")
      ' Nothing is treated as empty XML.
      Dim targetNode As XmlNode = sourceDoc : sourceDoc.InnerXml = If(currentValue Is Nothing, "", currentValue)
      ' With an empty node name, currentValue is returned as re-serialized XML and value is
      ' ignored.
      If Me._nodeName <> "" Then
        Dim node As XmlNode
        For Each nodePart In Me._nodeName.Split("\"c, "/"c)
          node = targetNode.Item(nodePart)
          If node Is Nothing Then
            ' Missing levels are created. For example, "A/B" on empty input yields
            ' <A><B>value</B></A>.
            targetNode = targetNode.AppendChild(XmlNodeBaseConverter(Of TValue)._xmlDoc.CreateElement(nodePart))
          Else
            targetNode = node
          End If
        Next
        ' Setting InnerText replaces any children of the target with escaped text.
        targetNode.InnerText = Me.ConvertBack(value)
      End If
      ' Returns the content without the Main wrapper.
      Return sourceDoc.InnerXml
    End Function

    ''' <summary>
    ''' Returns the origingal String as a value.
    ''' </summary>
    ''' <param name="value">Specifies the value to convert back.</param>
    ''' <returns>Returns value as a string and if the value is nothing than a empty string should be returned.</returns>
    Protected Overridable Function ConvertBack(ByVal value As TValue) As String
      ' Nothing becomes an empty string, so the element is kept but left empty.
      Return If(value Is Nothing, "", value)
    End Function

    ''' <summary>
    ''' Gets whether this converter requires a non-null <see>IServiceProvider</see>.
    ''' </summary>
    Public Overridable ReadOnly Property ServiceProviderRequired As Boolean Implements ObroFen.Interfaces.IValueConverter(Of String, TValue).ServiceProviderRequired
      Get
        Return False
      End Get
    End Property
  End Class
End Namespace
