Imports System.Xml

Namespace ValueConverter.Generic
  ''' <summary>
  ''' Provides a static convert to convert a String as a Xml root where it searches for a Child Element and returns its Enum value.
  ''' </summary>
  ''' <typeparam name="TEnum">Enum that should be casted.</typeparam>
  Public Class XmlNodeEnumConverter(Of TEnum As Structure)
    Inherits XmlNodeBaseConverter(Of Int32)

    ''' <param name="nodeName">Specifies the name of the Element to look for.</param>
    Public Sub New(nodeName As String)
      MyBase.New(nodeName)
    End Sub

    ''' <summary>
    ''' Returns the TEnum value of the defined Element.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a ServiceProvider where this ValueConverter gets called from.</param>
    ''' <param name="node">Specified the node that should be evalutaed.</param>
    ''' <returns>The integer value of the TEnum associated the name of the Element or zero.</returns>
    Protected Overrides Function Convert(ByVal serviceProvider As System.IServiceProvider, ByVal node As System.Xml.XmlNode) As Int32
      Dim result As TEnum = Nothing
      ' A missing node, empty text or an unknown name gives 0. Enum.TryParse here is
      ' case-sensitive and also accepts numeric text.
      If (node Is Nothing) OrElse (node.InnerText = "") OrElse Not [Enum].TryParse(Of TEnum)(node.InnerText, result) Then
        Return 0
      Else
        ' The enum is boxed and then converted, so its value must fit in an Int32.
        Return CInt(CObj(result))
      End If
    End Function

    ''' <summary>
    ''' Returns the name of the TEnum as a new string.
    ''' </summary>
    ''' <param name="value">Specifies the value to convert as a TEnum back.</param>
    ''' <returns>Returns the name of the TEnum value or the value as a string if no name can be determined.</returns>
    Protected Overrides Function ConvertBack(value As Int32) As String
      Try
        ' GetName returns Nothing for a value with no member name. The Catch handles a TEnum that
        ' is not an enum type.
        Return If([Enum].GetName(GetType(TEnum), value), value.ToString)
      Catch ex As Exception
        Return value.ToString
      End Try
    End Function
  End Class
End Namespace
