Imports System.Xml

Namespace ValueConverter
  ''' <summary>
  ''' Provides a static convert to convert a String as a Xml root where it searches for a Child Element and returns its string content.
  ''' </summary>
  Public Class XmlNodeStringConverter
    Inherits Generic.XmlNodeBaseConverter(Of String)

    ''' <param name="nodeName">Specifies the name of the Element to look for.</param>
    Public Sub New(nodeName As String)
      MyBase.New(nodeName)
    End Sub

    Protected Overrides Function Convert(serviceProvider As IServiceProvider, node As XmlNode) As String
      ' A missing element gives Nothing instead of an empty string.
      Return If(node Is Nothing, Nothing, node.InnerText)
    End Function

    Protected Overrides Function ConvertBack(value As String) As String
      ' value is passed through unchanged, including Nothing, without the base class turning
      ' Nothing into an empty string.
      Return value
    End Function
  End Class
End Namespace
