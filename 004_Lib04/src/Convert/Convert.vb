' Defines converters, each registered under a ConvertClass key, that translate between a stored
' value and the value an editor or binding works with. ConvertFrom reads the stored form into the
' working form, and ConvertTo writes a working value back, sometimes merging it into the current
' stored value. The simple converters parse numeric or boolean text and format it with ToString,
' while others map integers to colors or inverted booleans, normalise line breaks, or read and
' write a boolean at an XML path. MapConvertBase keeps an editable entry list as a dynamic
' property and rebuilds a forward and a reverse dictionary whenever that list changes, falling
' back to System.Convert.ChangeType for values not in the map.
Imports Lib04.Common
Imports System.Xml

Namespace Convert

<ConvertClass("StringToInt")> _
Public Class IntConvert
    Inherits ConvertBase(Of String, Integer)

    Public Sub New()
        MyBase.New(0)
    End Sub
    Public Overrides Function ConvertFrom(ByVal value As String) As Integer
        ' Non-numeric text, including an empty string or Nothing, reads as 0. Numeric text goes
        ' through Visual Basic's implicit String-to-Integer conversion, so "12.7" rounds to 13,
        ' and text outside the Integer range raises an overflow instead of returning 0.
        If IsNumeric(value) Then
            Return value
        Else
            Return 0
        End If
    End Function
    Public Overrides Function ConvertTo(ByVal value As Integer, ByVal currentValue As String) As String
        Return value.ToString
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return False
    End Function
End Class

<ConvertClass("StringToDouble")> _
Public Class DoubleConvert
    Inherits ConvertBase(Of String, Double)

    Public Sub New()
        MyBase.New(0)
    End Sub
    Public Overrides Function ConvertFrom(ByVal value As String) As Double
        ' IsNumeric and the implicit conversion both follow the current culture, so "1,5" reads as
        ' 1.5 under a comma-decimal culture, and ToString in ConvertTo writes it back the same
        ' way.
        If IsNumeric(value) Then
            Return value
        Else
            Return 0
        End If
    End Function
    Public Overrides Function ConvertTo(ByVal value As Double, ByVal currentValue As String) As String
        Return value.ToString
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return False
    End Function
End Class

<ConvertClass("StringToBoolean")> _
Public Class BoolConvert
    Inherits ConvertBase(Of String, Boolean)

    Public Sub New()
        MyBase.New(False)
    End Sub
    Public Overrides Function ConvertFrom(ByVal value As String) As Boolean
        ' Visual Basic treats Nothing as equal to "", so a Nothing string also returns False here.
        If value="" Then 
        	Return false	'W/A because CBool("") throws a run time exception
        Else
        	' The implicit String-to-Boolean conversion accepts "True" or "False" in any case, and
        	' numeric strings where zero is False and anything else is True; any other text throws
        	' InvalidCastException.
        	Return value
        End If
    End Function
    Public Overrides Function ConvertTo(ByVal value As Boolean, ByVal currentValue As String) As String
        Return value.ToString
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return False
    End Function
End Class

''' <summary>
''' Treats the stored string as an XML fragment and reads or writes a boolean in the element reached
''' by the slash- or backslash-separated path held in the nodeName dynamic property.
''' </summary>
<ConvertClass("BooleanNode")> _
Public Class BooleanNodeConvert
    Inherits ConvertBase(Of String, Boolean)

	Private Const csNodeName As String = "nodeName"

	''' <summary>
	''' This shared document only serves as a factory for the scratch "Main" elements; nothing is
	''' ever appended to it, so calls don't share content through it.
	''' </summary>
	Private Shared _xmlDoc As New XmlDocument

	''' <summary>
	''' The default node path is taken from a resource string.
	''' </summary>
	Public Sub New()
		MyBase.New(False, _
			New DynamicProperty(csNodeName, My.Resources._Common.Choose, GetType(String), False) _
			)
	End Sub
	Public Sub New(ByVal insteadOfDbNull As Boolean, ByVal nodeName As String)
		MyBase.New(insteadOfDbNull, _
			New DynamicProperty(csNodeName, nodeName, GetType(String), False) _
			)
	End Sub
    Public Overrides Function ConvertFrom(ByVal value As String) As Boolean
		' The configured substitute is returned whenever the value is Nothing, the path is empty,
		' a path element is missing, or the target element has no text.
		Dim result As Boolean = CType(InsteadOfDbNull, Boolean)
		Dim nodeName As String = CType(_dynamicProperties(csNodeName).PropertyValue, String)
		If value IsNot Nothing AndAlso nodeName <> "" Then
			Dim asNode As Xml.XmlNode = _xmlDoc.CreateElement("Main")
			' Text that is not well-formed XML content makes this assignment throw an
			' XmlException.
			asNode.InnerXml = IIf(value Is Nothing, "", value)
			' Each segment selects the first child element with that name, so the path "a/b" on
			' "<a><b>true</b></a>" reaches the b element and yields True.
			For Each nodeName In nodeName.Split(New Char() {"\"c, "/"c})
				If asNode Is Nothing Then
					Exit For
				Else
					asNode = asNode(nodeName)
				End If
			Next
			If asNode IsNot Nothing Then
				If asNode.InnerText <> "" Then
					' TryParse ignores case. On text it cannot parse, it sets result to False,
					' which replaces the substitute instead of keeping it.
					Boolean.TryParse(asNode.InnerText, result)
				End If
			End If
		End If
		Return result
    End Function
    Public Overrides Function ConvertTo(ByVal value As Boolean, ByVal currentValue As String) As String
		Dim nodeName As String = CType(_dynamicProperties(csNodeName).PropertyValue, String)
		Dim topNode As Xml.XmlNode = _xmlDoc.CreateElement("Main")
		Dim asNode As Xml.XmlNode = topNode
		Dim findNode As Xml.XmlNode

		' The current stored XML is loaded so that everything outside the target path is kept; a
		' Nothing value starts from an empty fragment.
		topNode.InnerXml = IIf(currentValue Is Nothing, "", currentValue)
		If nodeName <> "" Then
			' Missing elements along the path are created and appended, so writing True with the
			' path "a/b" into "<a/>" produces "<a><b>True</b></a>".
			For Each nodeName In nodeName.Split(New Char() {"\"c, "/"c})
				findNode = asNode(nodeName)
				If findNode Is Nothing Then
					findNode = asNode.AppendChild(_xmlDoc.CreateElement(nodeName))
					asNode = findNode
				Else
					asNode = findNode
				End If
			Next
			' Setting InnerText replaces any children of the target with "True" or "False", which
			' ConvertFrom parses back.
			asNode.InnerText = value.ToString
		End If
		' With an empty path nothing is changed, and the current value comes back as re-serialized
		' XML.
		Return topNode.InnerXml
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return True
    End Function
    Public Overrides Function FieldInfoInsertSupported() As Boolean
        Return True
    End Function
End Class

<ConvertClass("IntegerInvers2Boolean")> _
Public Class IntegerInversBooleanConvert
    Inherits ConvertBase(Of Integer, Boolean)

    Public Sub New()
        MyBase.New(False)
    End Sub
    Public Overrides Function ConvertFrom(ByVal value As Integer) As Boolean
        ' Only 0 reads as True; every other integer reads as False.
        Return value = 0
    End Function
    Public Overrides Function ConvertTo(ByVal value As Boolean, ByVal currentValue As Integer) As Integer
        ' Not inverts the flag first, so True is written as 0 and False as a nonzero integer,
        ' which ConvertFrom reads back as False.
        Return Int(Not value)
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return False
    End Function
End Class

<ConvertClass("EnsureCRLF")> _
Public Class EnsureCRLFConvert
    Inherits ConvertBase(Of String, String)

    Public Sub New()
        MyBase.New(Nothing)
    End Sub
    Public Sub New(insteadOfDbNull As String)
	    MyBase.New(insteadOfDbNull)
    End Sub
    Public Overrides Function ConvertFrom(ByVal value As String) As String
	    ' Nothing stays Nothing.
	    Dim result As String = Nothing
	    If value IsNot Nothing Then
	        ' Collapsing CRLF to LF first stops existing pairs from becoming CR CR LF in the next
	        ' step, so "a\r\nb\nc" becomes "a\r\nb\r\nc". A lone CR is left as it is.
	        result = value.Replace(vbCrLf, vbLf)
		    result = result.Replace(vbLf, vbCrLf)
	    End If
	    Return result
    End Function
    ''' <summary>
    ''' Writing passes the text through unchanged, so only reading normalises line endings.
    ''' </summary>
    Public Overrides Function ConvertTo(ByVal value As String, ByVal currentValue As String) As String
        Return value
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return True
    End Function
    Public Overrides Function FieldInfoInsertSupported() As Boolean
        Return True
    End Function
End Class

<ConvertClass("Integer2Color")> _
Public Class IntegerColorConvert
    Inherits ConvertBase(Of Integer, System.Drawing.Color)

    Public Sub New()
        Me.New(System.Drawing.Color.Transparent)
    End Sub
    Public Sub New(insteadOfDbNull As System.Drawing.Color)
	    MyBase.New(insteadOfDbNull)
    End Sub
    Public Overrides Function ConvertFrom(ByVal value As Integer) As System.Drawing.Color
        ' The integer is read as packed ARGB with alpha in the top byte, so &HFFFF0000 gives
        ' opaque red; ToArgb in ConvertTo packs it back the same way.
        Return System.Drawing.Color.FromArgb(value)
    End Function
    Public Overrides Function ConvertTo(ByVal value As System.Drawing.Color, ByVal currentValue As Integer) As Integer
        Return value.ToArgb
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return False
    End Function
End Class

<ConvertClass("StringToLong")> _
Public Class LongConvert
    Inherits ConvertBase(Of String, Long)

    Public Sub New()
        MyBase.New(0)
    End Sub
    Public Overrides Function ConvertFrom(ByVal value As String) As Long
        ' Same rule as the integer converter, but with the Long range.
        If IsNumeric(value) Then
            Return value
        Else
            Return 0
        End If
    End Function
    Public Overrides Function ConvertTo(ByVal value As Long, ByVal currentValue As String) As String
        Return value.ToString
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return False
    End Function
End Class

''' <summary>
''' entryType supplies Key and Value through IKeyValuePair. Lookups in the forward map go from key
''' to value, and lookups in the reverse map go from value to key.
''' </summary>
Public MustInherit Class MapConvertBase(Of fromClass, toClass, entryType As Interfaces.IKeyValuePair)
    Inherits ConvertBase(Of fromClass, toClass)

    Private Const csEntries As String = "entries"
    ''' <summary>
    ''' Both dictionaries are built only from _entries, in the list event handlers. Anything added
    ''' to them directly is lost at the next list change.
    ''' </summary>
    Protected _map As New Dictionary(Of fromClass, toClass)
    Protected _mapReverse As New Dictionary(Of toClass, fromClass)

    Public MustOverride Overrides Function InsteadOfDbNullSupported() As Boolean

	''' <summary>
	''' Places the entries array first, as the entries dynamic property typed as an array of
	''' entryType, followed by any extra properties the subclass passes.
	''' </summary>
	Private Shared Function CombineNewParams(ByVal entries As Array, ByVal ParamArray dynamicProperties() As DynamicProperty) As DynamicProperty()
		Dim result As New List(Of DynamicProperty)

		result.Add(New DynamicProperty(csEntries, entries, GetType(entryType()), False))
		If dynamicProperties IsNot Nothing AndAlso dynamicProperties.Length > 0 Then
			For nr As Integer = 0 To dynamicProperties.Length - 1
				result.Add(dynamicProperties(nr))
			Next
		End If
		Return result.ToArray
	End Function
	Protected Sub New(ByVal insteadOfDbNull As toClass, ByVal entries() As entryType, ByVal ParamArray dynamicProperties() As DynamicProperty)
		MyBase.New(insteadOfDbNull, CombineNewParams(entries, dynamicProperties))
		' Instance field initializers run after MyBase.New, so _entries already exists here. The
		' maps are filled only in the list event handlers.
		If entries IsNot Nothing Then _entries.AddRange(entries)
	End Sub
	Protected WithEvents _entries As New Lib04.Collections.Generic.List(Of entryType)()

	Protected MustOverride ReadOnly Property Entries() As Lib04.Collections.Generic.List(Of entryType)

	Protected Overridable Sub _entries_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles _entries.ListChanged
        ' The entries property value is refreshed and the maps are rebuilt on every change type.
        _dynamicProperties(csEntries).PropertyValue = _entries.ToArray
        ' wenn gelöscht oder verändert, muß die Map neu erstellt werden, da sonst unsynchrone Dinge passieren
        _map.Clear()
        _mapReverse.Clear()
        For nr As Integer = 0 To _entries.Count - 1
			' When keys repeat, the first entry wins in the forward map; when values repeat, the
			' first entry wins in the reverse map. With ("a",1) and ("b",1), both keys read as 1,
			' but ConvertTo(1) gives "a". Keys and values must not be Nothing, because Dictionary
			' rejects null keys.
			If Not _map.ContainsKey(_entries(nr).Key) Then _map.Add(_entries(nr).Key, _entries(nr).Value)
			If Not _mapReverse.ContainsKey(_entries(nr).Value) Then _mapReverse.Add(_entries(nr).Value, _entries(nr).Key)
		Next
	End Sub
	''' <summary>
	''' Clearing sets the property value to Nothing rather than to an empty array.
	''' </summary>
	Protected Overridable Sub _entries_ListCleared(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles _entries.ListCleared
        _dynamicProperties(csEntries).PropertyValue = Nothing
        ' wenn gelöscht oder verändert, muß die Map neu erstellt werden, da sonst unsynchrone Dinge passieren
        _map.Clear()
        _mapReverse.Clear()
    End Sub

    ''' <summary>
    ''' Replaces the generic entries descriptor with one built from the subclass's own Entries
    ''' property, which carries the editor and serialization attributes.
    ''' </summary>
    Protected Overrides Sub AddProperties(pdc As System.ComponentModel.PropertyDescriptorCollection)
        MyBase.AddProperties(pdc)
        Dim pd As System.ComponentModel.PropertyDescriptor = pdc.Find(csEntries, True)
        Dim pi As System.Reflection.PropertyInfo
        If pd IsNot Nothing Then pdc.Remove(pd)
        ' NonPublic is needed because the subclasses declare Entries as Protected. The
        ' DeclaringType check picks the property declared on the concrete type itself, and the
        ' name match ignores case.
        For Each pi In Me.GetType.GetProperties(System.Reflection.BindingFlags.GetProperty Or System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
            If pi.DeclaringType Is Me.GetType AndAlso String.Compare(pi.Name, csEntries, True) = 0 Then
                Exit For
            End If
        Next
        pdc.Add(New Lib04.ComponentModel.PropertyDescriptorProxy(New Lib04.ComponentModel.PropertyInfoDescriptor(pi, True)))
    End Sub

    Public NotOverridable Overrides Function ConvertFrom(ByVal value As fromClass) As toClass
        ' A key in the map wins; otherwise the value is converted directly. With ("high",3) in a
        ' string-to-integer map, "high" gives 3, "7" gives 7, and "abc" fails ChangeType and
        ' yields Nothing, which is 0.
        If _map.ContainsKey(value) Then
            Return _map.Item(value)
        Else
            Try
                Return System.Convert.ChangeType(value, GetType(toClass))
            Catch
                Return Nothing
            End Try
        End If
    End Function
    Public NotOverridable Overrides Function ConvertTo(ByVal value As toClass, ByVal currentValue As fromClass) As fromClass
        ' A subclass that overrides SupportsConvertTo to return False leaves the stored value
        ' untouched.
        If Not SupportsConvertTo Then
            Return currentValue
        ElseIf _mapReverse.ContainsKey(value) Then
            Return _mapReverse.Item(value)
        Else
            Try
                Return System.Convert.ChangeType(value, GetType(fromClass))
            Catch
                Return Nothing
            End Try
        End If
    End Function

    ''' <summary>
    ''' Returns the forward map's live key collection, so it reflects later changes to the entries.
    ''' </summary>
    Public ReadOnly Property Keys() As Dictionary(Of fromClass, toClass).KeyCollection
        Get
            Return _map.Keys
        End Get
    End Property

    ''' <summary>
    ''' Defaults to True; this is the only switch that turns off write-back in ConvertTo.
    ''' </summary>
    Protected Overridable ReadOnly Property SupportsConvertTo As Boolean
        Get
            Return True
        End Get
    End Property
End Class

<ConvertClass("StringToIntegerMap")> _
Public Class StringToIntegerMapConvert
    Inherits MapConvertBase(Of String, Integer, StringToIntegerMapConvert.KeyValuePair)

    Public Sub New()
        ' Passing Nothing as entries gives an empty map and a Nothing entries property; the
        ' ParamArray of extra properties is then empty.
        MyBase.New(0, Nothing)
    End Sub
    Public Sub New(ByVal insteadOfDbNull As Integer, entries As StringToIntegerMapConvert.KeyValuePair())
        MyBase.New(insteadOfDbNull, entries)
    End Sub

	''' <summary>
	''' The collection editor lets a designer edit the entries, Content visibility serializes the
	''' list items rather than the list reference, and RefreshProperties.All refreshes the whole
	''' grid after a change.
	''' </summary>
	<System.ComponentModel.Editor(GetType(Lib04.ComponentModel.Design.Generic.CollectionEditor(Of Lib04.Convert.StringToIntegerMapConvert.KeyValuePair)), GetType(System.Drawing.Design.UITypeEditor)), _
	 System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content), _
	 System.ComponentModel.RefreshProperties(System.ComponentModel.RefreshProperties.All)> _
	Protected Overrides ReadOnly Property Entries() As Lib04.Collections.Generic.List(Of KeyValuePair)
		Get
			Return _entries
		End Get
	End Property

    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return True
    End Function

	''' <summary>
	''' Binds the generic pair to String keys and Integer values, and has a parameterless
	''' constructor for creating an empty entry.
	''' </summary>
	Public Class KeyValuePair
		Inherits Lib04.Common.Generic.KeyValuePairBase(Of String, Integer)

		Public Sub New()
			MyBase.New()
		End Sub
		Public Sub New(ByVal key As String, ByVal value As Integer)
			MyBase.New(key, value)
		End Sub
    End Class
End Class

<ConvertClass("IntegerToStringMap")> _
Public Class IntegerToStringMapConvert
    Inherits MapConvertBase(Of Integer, String, IntegerToStringMapConvert.KeyValuePair)

    Public Sub New()
        MyBase.New(Nothing, Nothing)
    End Sub
    Public Sub New(ByVal insteadOfDbNull As String, entries As IntegerToStringMapConvert.KeyValuePair())
        MyBase.New(insteadOfDbNull, entries)
    End Sub

	<System.ComponentModel.Editor(GetType(Lib04.ComponentModel.Design.Generic.CollectionEditor(Of Lib04.Convert.IntegerToStringMapConvert.KeyValuePair)), GetType(System.Drawing.Design.UITypeEditor)), _
	 System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content), _
	 System.ComponentModel.RefreshProperties(System.ComponentModel.RefreshProperties.All)> _
	Protected Overrides ReadOnly Property Entries() As Lib04.Collections.Generic.List(Of KeyValuePair)
		Get
			Return _entries
		End Get
	End Property

    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return True
    End Function

	Public Class KeyValuePair
		Inherits Lib04.Common.Generic.KeyValuePairBase(Of Integer, String)

		Public Sub New()
			MyBase.New()
		End Sub
		Public Sub New(ByVal key As Integer, ByVal value As String)
			MyBase.New(key, value)
		End Sub
    End Class
End Class

<ConvertClass("IntegerToIntegerMap")> _
Public Class IntegerToIntegerMapConvert
    Inherits MapConvertBase(Of Integer, Integer, IntegerToIntegerMapConvert.KeyValuePair)

    Public Sub New()
        ' Chains to the other constructor with a substitute of 0 and no entries.
        Me.New(0, Nothing)
    End Sub
    Public Sub New(ByVal insteadOfDbNull As Integer, entries As IntegerToIntegerMapConvert.KeyValuePair())
        MyBase.New(insteadOfDbNull, entries)
    End Sub

	<System.ComponentModel.Editor(GetType(Lib04.ComponentModel.Design.Generic.CollectionEditor(Of Lib04.Convert.IntegerToIntegerMapConvert.KeyValuePair)), GetType(System.Drawing.Design.UITypeEditor)), _
	 System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content), _
	 System.ComponentModel.RefreshProperties(System.ComponentModel.RefreshProperties.All)> _
	Protected Overrides ReadOnly Property Entries() As Lib04.Collections.Generic.List(Of KeyValuePair)
		Get
			Return _entries
		End Get
	End Property

    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return True
    End Function

	Public Class KeyValuePair
		Inherits Lib04.Common.Generic.KeyValuePairBase(Of Integer, Integer)

		Public Sub New()
			MyBase.New()
		End Sub
		Public Sub New(ByVal key As Integer, ByVal value As Integer)
			MyBase.New(key, value)
		End Sub
    End Class
End Class


End Namespace
