' Describes one query filter as a key, a symbol and a dictionary of named parameter strings, and
' builds lists of them from parallel arrays or tuples. CreateFilterItems always puts two paging
' entries first, then adds one descriptor per filter. Each filter's parameters come from
' CreateFilterparameter, which either parses an XML fragment into element-name/text pairs or
' stores a plain value under VALUE. Serialization writes the three fields under their field names,
' and deserialization rebuilds the object through the dictionary constructor.
Imports System.Runtime.Serialization
Imports System.Xml

Imports Lib04.Common.CommonFunctions


Namespace Query
<Serializable()>
Public Class FilterItemDescriptor
   Implements ISerializable

#Region " Data storage "

   Private _filtPKey As String
   Private _parameters As Dictionary(Of String, String)
   Private _symbolName As String

#End Region

#Region " Object management "

   Public Sub New(ByVal filtPKey As String, ByVal symbolName As String)
      Me._filtPKey = filtPKey
      Me._symbolName = symbolName

      Me._parameters = New Dictionary(Of String, String)
   End Sub

   Public Sub New(ByVal filtPKey As String, ByVal symbolName As String, ByVal parameters As Dictionary(Of String, String))
      Me._filtPKey = filtPKey
      Me._symbolName = symbolName

      ' A null dictionary is replaced by an empty one, so Parameters never returns Nothing and
      ' NonDefaultProperties can read Count without a check.
      Me._parameters = If(parameters, New Dictionary(Of String, String))
   End Sub


   Public Sub New(ByVal filtPKey As String, ByVal symbolName As String, ByVal value As String)
      ' Wraps a single value under the key VALUE. Unlike CreateFilterparameter, this stores a null
      ' or empty value and does not parse the XML form.
      Me.New(filtPKey, symbolName, New Dictionary(Of String, String) From {{"VALUE", value}})
   End Sub


   Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      ' TryCast yields Nothing when the stored parameters are not a string dictionary, and the
      ' delegated constructor then substitutes an empty one.
      Me.New(info.GetString("_filtPKey"), info.GetString("_symbolName"),
         TryCast(info.GetValue("_parameters", GetType(Dictionary(Of String, String))),
            Dictionary(Of String, String)))
   End Sub


   Public Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
      info.AddValue("_filtPKey", Me._filtPKey)
      info.AddValue("_symbolName", Me._symbolName)
      info.AddValue("_parameters", Me._parameters, GetType(Dictionary(Of String, String)))
   End Sub

#End Region


#Region " Properties "

   Public ReadOnly Property FiltPKey As String
      Get
         Return Me._filtPKey
      End Get
   End Property


   Public ReadOnly Property NonDefaultProperties As Dictionary(Of String, Object)
      Get
         Dim dic As New Dictionary(Of String, Object)

         If Me._filtPKey IsNot Nothing Then dic.Add("FiltPKey", Me._filtPKey)
         If Me._parameters.Count > 0 Then dic.Add("Parameters", Me._parameters)
         If Me._symbolName IsNot Nothing Then dic.Add("SymbolName", Me._symbolName)

         Return dic
      End Get
   End Property

   Public ReadOnly Property Parameters As Dictionary(Of String, String)
      Get
         Return Me._parameters
      End Get
   End Property

   Public ReadOnly Property SymbolName As String
      Get
         Return Me._symbolName
      End Get
   End Property

#End Region


#Region " Create filter descriptors"

   Public Shared Function CreateFilterItems(ByVal filterKeys As String(), ByVal filterSymbols As String(), ByVal filterValues As String(),
      ByVal rowStart As Integer, ByVal rowCount As Integer) As List(Of FilterItemDescriptor)

      Dim filters As New List(Of Tuple(Of String, String, String))() ' Item1 = filterKey, Item2 = filterSymbol, Item3 = filterValue
      Dim i As Integer
      Dim filtSymbol As String
      Dim filtValue As String

      For i = 0 To filterKeys.Length - 1
         ' Missing symbols default to letters counted from the index: i = 0 gives "A" and i = 2
         ' gives "C". Missing values become Nothing, which later yields an empty parameter
         ' dictionary. filterKeys drives the loop, and surplus symbols or values are ignored.
         filtSymbol = If(filterSymbols IsNot Nothing AndAlso i < filterSymbols.Length,
            filterSymbols(i), Chr(AscW("A"c) + i))
         filtValue = If(filterValues IsNot Nothing AndAlso i < filterValues.Length,
            filterValues(i), Nothing)

         filters.Add(New Tuple(Of String, String, String)(filterKeys(i), filtSymbol, filtValue))
      Next i

      Return CreateFilterItems(filters.ToArray, rowStart, rowCount)
   End Function


   Public Shared Function CreateFilterItems(ByVal filters As Tuple(Of String, String, String)(), ByVal rowStart As Integer,
      ByVal rowCount As Integer) As List(Of FilterItemDescriptor)

      ' The paging entries always come first, so the result holds filters.Length + 2 items. For
      ' example, rowStart = 0 and rowCount = 50 give VALUE parameters "0" and "50" under symbols X
      ' and Y.
      Dim filtItems As New List(Of FilterItemDescriptor) From {
         New FilterItemDescriptor("NONE.STARTROW", "X", rowStart.ToString),
         New FilterItemDescriptor("NONE.MAXROWCOUNT", "Y", rowCount.ToString)}

      For Each filterTupel In filters
         filtItems.Add(New FilterItemDescriptor(filterTupel.Item1, filterTupel.Item2, CreateFilterparameter(filterTupel.Item3)))
      Next filterTupel

      Return filtItems
   End Function


   Private Shared Function CreateFilterparameter(ByVal value As String) As Dictionary(Of String, String)
      Dim filterParams As New Dictionary(Of String, String) ' ParaName, ParaValue

      If Not String.IsNullOrEmpty(value) Then

         Dim trimmedValue = value.Trim()
         ' Only the trimmed text is tested for angle brackets; the plain-value branch stores the
         ' original, untrimmed value.
         If trimmedValue.StartsWith("<") AndAlso trimmedValue.EndsWith(">") Then ' => xml
            Dim xml = New XmlDocument()
            ' With no resolver, external DTDs or entities referenced in the value are not fetched
            ' during parsing.
            xml.XmlResolver = Nothing
            ' The temporary root lets several sibling elements parse as one document, and
            ' malformed XML throws XmlException. For example, "<FROM>1</FROM><TO>9</TO>" yields
            ' FROM = 1 and TO = 9.
            xml.LoadXml("<filterValuesAsXmlTempXmlTag>" & trimmedValue & "</filterValuesAsXmlTempXmlTag>")
            For Each Element As XmlNode In xml.GetElementsByTagName("filterValuesAsXmlTempXmlTag").Item(0).ChildNodes
               ' Dictionary.Add throws ArgumentException when the same element name appears twice.
               filterParams.Add(Element.Name, Element.InnerText)
            Next Element

         Else ' => einfacher Wert
            filterParams.Add("VALUE", value)

         End If
      End If

      Return filterParams
   End Function

#End Region

End Class
End Namespace
