' Keeps an enum value as an Integer in memory and stores the member's name as text inside an XML
' fragment. The location is the path in "nodeName", and the type is the one in "enumType". The
' path walk and fragment handling match the other node converters: reading stops at the first
' missing level, and writing creates the missing ones. EnumType reads and writes the "enumType"
' dynamic property directly. AddProperties swaps that property's generic descriptor for one bound
' to EnumType, so the designer shows the enum type editor.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports Lib04.ComponentModel
Imports System.Reflection
Imports System.Xml
Imports Lib04.Common

Namespace Convert

  ''' <summary>
  ''' Konvertierung von Datenbankfeldern, die als XML-Feld gespeichert sind. Beispielstruktur:<br></br>
  ''' Der Parameter <see cref="nodeName"/> gibt den Knoten an: "Knotenname/Element/Child"<br></br>
  ''' <code>
  '''  &lt;Main&gt;
  '''    &lt;Knotenname&gt;
  '''      &lt;Element&gt;
  '''        &lt;Child&gt;Enum.ToString&lt;/Child&gt;
  '''      &lt;/Element&gt;
  '''    &lt;/Knotenname&gt;
  '''  &lt;/Main&gt;
  ''' </code>
  ''' Desweiteren kann der Knoten auch nur aus einem Namen bestehen: "Node"
  ''' </summary>
  ''' <remarks></remarks>
  <ConvertClass("EnumNode")>
  Public Class EnumNodeConvert
    Inherits ConvertBase(Of String, Integer)

    ' ########################################################################
    Private Const csNodeName As String = "nodeName"
    Private Const csEnumType As String = "enumType"
    ''' <summary>
    ''' This shared document only serves as a factory for the temporary elements.
    ''' </summary>
    Private Shared _xmlDoc As New XmlDocument

    ''' <summary>
    ''' Initialisiert das <see cref="EnumNodeConvert"/>-Objekt
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
      ' The substitute becomes 0 and both name and type are Nothing. With no path or type, reading
      ' returns the substitute and writing returns the current fragment unchanged.
      Me.New(Nothing, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Initialisierung
    ''' </summary>
    ''' <param name="insteadOfDbNull">Standardwert, falls Datenbank <see cref="DBNull"></see> liefert.</param>
    ''' <param name="nodeName">Name des Knotens im XML-Feld</param>
    ''' <param name="enumType">Zu verwendender Enum-Type</param>
    ''' <remarks></remarks>
    Public Sub New(insteadOfDbNull As Integer,
                   nodeName As String,
                   enumType As Type)
      ' -----------------------------------------------------------------------------
      MyBase.New(insteadOfDbNull,
                 New DynamicProperty(csNodeName, nodeName, GetType(String), False),
                 New DynamicProperty(csEnumType, enumType, GetType(Type), False))
    End Sub

    Public Overrides Function ConvertFrom(value As String) As Integer
      ' -------------------------------------------------------------------------
      Dim enumValue As Integer = InsteadOfDbNull
      Dim nodeName As String = _dynamicProperties(csNodeName).PropertyValue
      Dim typeOfEnum As Type = _dynamicProperties(csEnumType).PropertyValue
      If value IsNot Nothing AndAlso nodeName <> "" AndAlso typeOfEnum IsNot Nothing Then
        Dim xmlNode As XmlNode = _xmlDoc.CreateElement("Main")
        ' The current value must be well-formed XML, otherwise setting InnerXml throws.
        xmlNode.InnerXml = IIf(value Is Nothing, "", value)
        For Each node As String In nodeName.Split("\"c, "/"c)
          nodeName = node
          If xmlNode Is Nothing Then
            Exit For
          End If
          ' The indexer returns the first child element with that name, or Nothing once a level is
          ' missing.
          xmlNode = xmlNode(nodeName)
        Next node

        If xmlNode IsNot Nothing Then
          If xmlNode.InnerText <> "" Then
            Try
              ' The parse ignores case and also accepts numeric text. For example, "2" gives 2
              ' even when no member has that value. A parse failure is swallowed and leaves the
              ' substitute.
              enumValue = [Enum].Parse(typeOfEnum, xmlNode.InnerText, True)
            Catch ex As Exception
            End Try
          End If
        End If
      End If
      Return enumValue
    End Function

    Public Overrides Function ConvertTo(value As Integer,
                                        currentValue As String) As String
      ' -------------------------------------------------------------------------
      Dim nodeName As String = _dynamicProperties(csNodeName).PropertyValue
      Dim typeOfEnum As Type = _dynamicProperties(csEnumType).PropertyValue
      Dim mainNode As XmlNode = _xmlDoc.CreateElement("Main")
      Dim xmlNode As XmlNode = mainNode
      ' The existing fragment is kept, so other nodes in it survive the write.
      mainNode.InnerXml = IIf(currentValue Is Nothing, "", currentValue)
      If nodeName <> "" AndAlso typeOfEnum IsNot Nothing Then
        For Each child As String In nodeName.Split("\"c, "/"c)
          nodeName = child
          Dim childNode As XmlNode = xmlNode(nodeName)
          If childNode Is Nothing Then
            ' Missing path levels are created, so the target node always exists after the loop.
            xmlNode = xmlNode.AppendChild(_xmlDoc.CreateElement(nodeName))
          Else
            xmlNode = childNode
          End If
        Next child

        Dim enumText As String = Nothing
        Try
          ' GetName gives Nothing without throwing for a value with no defined member. Then, as
          ' after an exception, the number is written as text.
          enumText = [Enum].GetName(typeOfEnum, value)
          If enumText Is Nothing Then enumText = value.ToString
        Catch ex As Exception
          enumText = value.ToString
        End Try

        ' Setting InnerText escapes the text, so it never adds markup.
        xmlNode.InnerText = enumText
      End If
      Return mainNode.InnerXml
    End Function

    Public Overrides Function InsteadOfDbNullSupported() As Boolean
      ' -------------------------------------------------------------------------
      Return True
    End Function

    Public Overrides Function FieldInfoInsertSupported() As Boolean
      ' -------------------------------------------------------------------------
      Return True
    End Function

    ''' <summary>
    ''' Lesen und Schreiben des benötigten Enumerations-Typen
    ''' </summary>
    ''' <value></value>
    ''' <returns>Enumerations-Typ</returns>
    ''' <remarks></remarks>
    <Editor(GetType(Lib04.ComponentModel.Design.EnumTypeEditor), GetType(UITypeEditor))>
    Public Property EnumType As Type
      Get
        ' -------------------------------------------------------------------------
        Return _dynamicProperties(csEnumType).PropertyValue
      End Get
      Set(value As Type)
        ' -------------------------------------------------------------------------
        _dynamicProperties(csEnumType).PropertyValue = value
      End Set
    End Property

    Protected Overrides Sub AddProperties(pdc As PropertyDescriptorCollection)
      MyBase.AddProperties(pdc)
      ' The base adds a descriptor named "enumType" for the dynamic property, and the
      ' case-insensitive search finds it. Replacing it routes edits through EnumType and its
      ' editor.
      Dim pd As PropertyDescriptor = pdc.Find("EnumType", True)
      If pd IsNot Nothing Then
        pdc.Remove(pd)
      End If
      pdc.Add(New PropertyDescriptorProxy(New PropertyInfoDescriptor(GetType(EnumNodeConvert).GetProperty("EnumType",
                                                                                                          BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.GetProperty),
                                                                     True)))
    End Sub
  End Class
End Namespace
