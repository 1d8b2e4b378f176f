' Keeps column layout settings for a final table in two dictionaries: row identifiers point to a
' list key, and each list key owns a group of ColumnDescriptor objects keyed by column position. A
' map lives in the "DM" extended property of a DATASETPROPERTIES table inside a DataSet, stored
' either as the object itself or as its XML text, and GetInstance turns such text into an object
' and writes the object back. The whole map round-trips through XML: ToString writes Identifier
' and ColumnDescriptors elements, and LoadFromXml reads them back through the Add overloads, which
' also carry the ISerializable support. Tables applies the stored descriptors as column extended
' properties on clones of a composite table.
Imports System.Data
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Reflection
Imports System.Security
Imports System.Security.Permissions
Imports System.Runtime.Serialization

Namespace Collections
  ''' <summary>
  ''' Map the column descriptor of the final table
  ''' </summary>
  <Serializable()> _
  Public Class ColumnDescriptorMap
    Implements ISerializable

    'Used by ToString
    Private Shared _xmlDoc As New XmlDocument

    'Map identifier -> ListPKey
    Private _mapIdentifierToListPKey As New Dictionary(Of String, String)

    'Map listPKey(string) -> column index -> ColumnDescriptor
    Private _columnDescriptorMap As New Dictionary(Of String, Dictionary(Of Integer, ColumnDescriptor))

    ''' <summary>
    ''' An empty map; GetOrCreateInstance and the String conversion both start from this.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Deserialization constructor: rebuilds both dictionaries from the XML text that GetObjectData
    ''' stored under "content".
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      LoadFromXml(info.GetString("content"))
    End Sub

    Public Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements System.Runtime.Serialization.ISerializable.GetObjectData
      ' Only the XML form from ToString is serialized, so the payload is a single string and the
      ' nested ColumnDescriptor objects are never serialized themselves.
      info.AddValue("content", ToString, GetType(String))
    End Sub

    ''' <summary>
    ''' Adds the entries of a Map element produced by ToString to the current contents without
    ''' clearing them; Identifier elements go through Add(String, String), so an identifier already
    ''' present keeps its old list key. Any exception stops the load silently, keeping whatever was
    ''' added before it.
    ''' </summary>
    Private Sub LoadFromXml(ByVal xml As String)
      If xml <> "" Then
        Try
          Dim xmlDoc As New XmlDocument
          xmlDoc.LoadXml(xml)
          ' Only the children of the document's first node are read, so the Map element has to be
          ' that first node; with an XML declaration in front, nothing is loaded.
          For Each xmlNodeRoot As XmlNode In xmlDoc.FirstChild.ChildNodes
            If xmlNodeRoot.Name = "Identifier" Then
              Add(xmlNodeRoot.Attributes("Key").Value, xmlNodeRoot.Attributes("Value").Value)
            ElseIf xmlNodeRoot.Name = "ColumnDescriptors" Then
              For Each xmlNodeColumnDescriptor As XmlNode In xmlNodeRoot.ChildNodes
                ' The OuterXml string binds to Add(ColumnDescriptor) through the widening
                ' String-to-ColumnDescriptor conversion. An Item that fails to parse becomes
                ' Nothing and is skipped by that Add, and each descriptor is regrouped by its own
                ' ListPKey attribute rather than by its parent element.
                Add(xmlNodeColumnDescriptor.OuterXml)
              Next
            End If
          Next
        Catch
        End Try
      End If
    End Sub

    ''' <summary>
    ''' Load the object located in the extended property DM, if it exists.
    ''' </summary>
    ''' <remarks>Returns Nothing if the object does not exist</remarks>
    Public Shared Function GetInstance(ByVal ds As DataSet) As ColumnDescriptorMap
      ' Stays Nothing when the DataSet is Nothing, has no DATASETPROPERTIES table, or has no DM
      ' entry.
      GetInstance = Nothing
      If ds IsNot Nothing Then
        Dim dt As DataTable = ds.Tables("DATASETPROPERTIES")
        If dt IsNot Nothing AndAlso dt.ExtendedProperties.ContainsKey("DM") Then
          Dim dmValue As Object = dt.ExtendedProperties("DM")
          ' A DM value that is neither a string nor a map is removed, so the result is Nothing and
          ' GetOrCreateInstance can add a fresh map under the same key.
          If TypeOf dmValue Is String Then
            'If DM contains an xml string, convert it to ColumnDescriptorMap (eg. read from project xml form file)
            GetInstance = CType(CStr(dmValue), ColumnDescriptorMap)
            ' The parsed map replaces the string in the extended property, so later calls return
            ' this same instance and changes to it stay with the DataSet.
            dt.ExtendedProperties("DM") = GetInstance
          ElseIf TypeOf dmValue Is ColumnDescriptorMap Then
            GetInstance = CType(dmValue, ColumnDescriptorMap)
          Else
            'Delete key
            dt.ExtendedProperties.Remove("DM")
          End If
        End If
      End If
    End Function

    ''' <summary>
    ''' Add the object to the extended property DM 
    ''' </summary>
    Public Shared Function GetOrCreateInstance(ByVal ds As DataSet) As ColumnDescriptorMap
      ' Reuses an existing or XML-stored map; a new map is created only when GetInstance finds
      ' none, and if ds is Nothing that new map is returned without being attached anywhere.
      GetOrCreateInstance = GetInstance(ds)
      'If the object is not there, add it
      If GetOrCreateInstance Is Nothing Then
        GetOrCreateInstance = New ColumnDescriptorMap
        If ds IsNot Nothing Then
          Dim dt As DataTable = ds.Tables("DATASETPROPERTIES")
          If dt Is Nothing Then
            dt = New DataTable("DATASETPROPERTIES")
            ds.Tables.Add(dt)
          End If
          ' Add cannot meet an existing key here, because GetInstance either found no DM entry or
          ' removed an unusable one.
          dt.ExtendedProperties.Add("DM", GetOrCreateInstance)
        End If
      End If
    End Function

    ''' <summary>
    ''' Links a row identifier to a list key. The first link wins, so a repeated identifier returns
    ''' False and keeps its earlier list key; a Nothing identifier also returns False.
    ''' </summary>
    Public Function Add(ByVal rowIdentifier As String, ByVal listPKey As String) As Boolean
      If rowIdentifier Is Nothing OrElse _mapIdentifierToListPKey.ContainsKey(rowIdentifier) Then
        Return False
      Else
        _mapIdentifierToListPKey.Add(rowIdentifier, listPKey)
        Return True
      End If
    End Function

    ''' <summary>
    ''' Files the descriptor under its ListPKey and then its ColumnIndex. A second descriptor for
    ''' the same key and index is rejected with False, and the first one stays.
    ''' </summary>
    Public Function Add(ByVal columnDescriptor As ColumnDescriptor) As Boolean
      If columnDescriptor IsNot Nothing Then
        Dim map As Dictionary(Of Integer, ColumnDescriptor)
        If _columnDescriptorMap.ContainsKey(columnDescriptor.ListPKey) Then
          'Get the existing map
          map = _columnDescriptorMap(columnDescriptor.ListPKey)
        Else
          'Create a new map and register it
          map = New Dictionary(Of Integer, ColumnDescriptor)
          _columnDescriptorMap.Add(columnDescriptor.ListPKey, map)
        End If
        'If the descriptor for the current index does not exist
        If Not map.ContainsKey(columnDescriptor.ColumnIndex) Then
          map.Add(columnDescriptor.ColumnIndex, columnDescriptor)
          Return True
        End If
      End If
      Return False
    End Function

    ''' <summary>
    ''' Follows the same rule as Add(ColumnDescriptor) but builds the descriptor from its parts; a
    ''' Nothing listPKey returns False without touching the map.
    ''' </summary>
    Public Function Add(ByVal listPKey As String, ByVal columnName As String, ByVal columnIndex As Integer, ByVal columnWidth As Integer, ByVal caption As String, ByVal functionName As String, ByVal hidden As Boolean, ByVal groupIndex As Integer, ByVal orderIndex As Integer, ByVal orderDirection As String) As Boolean
      If Not listPKey Is Nothing Then
        Dim map As Dictionary(Of Integer, ColumnDescriptor)
        If _columnDescriptorMap.ContainsKey(listPKey) Then
          'Get the existing map
          map = _columnDescriptorMap(listPKey)
        Else
          'Create a new map and register it
          map = New Dictionary(Of Integer, ColumnDescriptor)
          _columnDescriptorMap.Add(listPKey, map)
        End If
        'If the descriptor for the current index does not exist
        If Not map.ContainsKey(columnIndex) Then
          map.Add(columnIndex, New ColumnDescriptor(listPKey, _
                                                    columnName, _
                                                    columnIndex, _
                                                    columnWidth, _
                                                    caption, _
                                                    functionName, _
                                                    hidden, _
                                                    groupIndex, _
                                                    orderIndex, _
                                                    orderDirection))
          Return True
        End If
      End If
      Return False
    End Function

    ''' <summary>
    ''' The results of the individual Add calls are dropped, so duplicates and Nothing entries are
    ''' skipped silently.
    ''' </summary>
    Public Sub AddRange(ByVal ParamArray columnDescriptors() As ColumnDescriptor)
      If columnDescriptors IsNot Nothing Then
        For Each col As ColumnDescriptor In columnDescriptors
          Add(col)
        Next
      End If
    End Sub

    ''' <summary>
    ''' Returns Nothing for a Nothing or unknown identifier instead of throwing.
    ''' </summary>
    Public Function GetListPKey(ByVal rowIdentifier As String) As String
      If rowIdentifier IsNot Nothing AndAlso _mapIdentifierToListPKey.ContainsKey(rowIdentifier) Then
        Return _mapIdentifierToListPKey(rowIdentifier)
      Else
        Return Nothing
      End If
    End Function

    ''' <summary>
    ''' Load a column descriptors map given an DataSet.Tables a row identifier
    ''' </summary>
    ''' <param name="rowIdentifier">DataSet.Tables index</param>
    ''' <returns>Return the column descriptors map</returns>
    <XmlIgnore()> _
    Default Public ReadOnly Property Item(ByVal rowIdentifier As String) As Dictionary(Of Integer, ColumnDescriptor)
      Get
        ' Two-step lookup: identifier to list key, then list key to its descriptor group. The
        ' group returned is the map's own dictionary, so changes the caller makes to it change
        ' this map.
        Dim listPKey As String = GetListPKey(rowIdentifier)
        If listPKey IsNot Nothing AndAlso _columnDescriptorMap.ContainsKey(listPKey) Then
          Return _columnDescriptorMap(listPKey)
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' <summary>
    ''' Load a column descriptor given an identifier for a row and a column index (for the DataTable)
    ''' </summary>
    ''' <param name="rowIdentifier">DataSet.Tables index</param>
    ''' <param name="columnIndex">Column index</param>
    ''' <returns>Return a ColumnDescriptor</returns>
    <XmlIgnore()> _
    Default Public ReadOnly Property Item(ByVal rowIdentifier As String, ByVal columnIndex As Integer) As ColumnDescriptor
      Get
        ' Nothing is returned when the identifier, its list key or the column index is unknown.
        Dim map As Dictionary(Of Integer, ColumnDescriptor) = Me.Item(rowIdentifier)
        If map IsNot Nothing AndAlso map.ContainsKey(columnIndex) Then
          Return map(columnIndex)
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' <summary>
    ''' Build a table for each column descriptors map
    ''' </summary>
    ''' <param name="compositeTable">A composite table to get the column definition for each table</param>
    ''' <returns>Return the tables by list key</returns>
    <XmlIgnore()> _
    Public ReadOnly Property Tables(ByVal compositeTable As DataTable) As Dictionary(Of String, DataTable)
      Get
        ' Builds one table per list key, keyed by that list key. Each table is a schema-only clone
        ' of compositeTable with its primary key cleared and marker columns dropped. It is trimmed
        ' to as many columns as the group has descriptors, then given the descriptor settings as
        ' column extended properties.
        Dim tableMap As New Dictionary(Of String, DataTable)
        For Each map As KeyValuePair(Of String, Dictionary(Of Integer, ColumnDescriptor)) In _columnDescriptorMap
          'Copy the composite table
          Dim table As DataTable = compositeTable.Clone()
          ' The primary key is cleared before any columns are removed, since a column that belongs
          ' to the primary key cannot be removed from the column collection.
          table.PrimaryKey = Nothing
          'Delete the column id/groups
          Dim index As Integer
          ' Scanning from the last column down keeps the indexes still to be visited valid while
          ' columns are removed; every column whose name starts with either marker character is
          ' dropped.
          For index = table.Columns.Count - 1 To 0 Step -1
            If table.Columns(index).ColumnName.StartsWith("¤") OrElse _
               table.Columns(index).ColumnName.StartsWith("¶") Then
              table.Columns.RemoveAt(index)
            End If
          Next
          'Delete the selected columns
          For index = table.Columns.Count - 1 To map.Value.Count Step -1
            ' Keeps only the first N remaining columns, where N is the number of descriptors in
            ' the group. For example, 6 remaining columns and 4 descriptors remove columns 5 and
            ' 4, leaving 0 to 3; when N is at least the column count, the loop does not run.
            table.Columns.RemoveAt(index)
          Next
          'Add column descriptors
          For index = 0 To table.Columns.Count - 1
            ' Column position is matched to the descriptor's ColumnIndex, so a column with no
            ' descriptor at its index keeps the extended properties it was cloned with.
            If map.Value.ContainsKey(index) Then
              Dim columnDescriptor As ColumnDescriptor = map.Value(index)
              Dim column As DataColumn = table.Columns(index)
              'Check if already exists the column descriptor data
              If column.ExtendedProperties.ContainsKey("Caption") Then column.ExtendedProperties.Remove("Caption")
              ' Settings copied over by Clone are removed first for two reasons: the Add calls
              ' below throw on a key that is already present, and a descriptor that leaves a
              ' setting at its default must not inherit the old value.
              If column.ExtendedProperties.ContainsKey("ColWidth") Then column.ExtendedProperties.Remove("ColWidth")
              If column.ExtendedProperties.ContainsKey("ColFunction") Then column.ExtendedProperties.Remove("ColFunction")
              If column.ExtendedProperties.ContainsKey("ColGroupIDX") Then column.ExtendedProperties.Remove("ColGroupIDX")
              If column.ExtendedProperties.ContainsKey("Hidden") Then column.ExtendedProperties.Remove("Hidden")
              If column.ExtendedProperties.ContainsKey("ColOrderDirection") Then column.ExtendedProperties.Remove("ColOrderDirection")
              If column.ExtendedProperties.ContainsKey("ColOrderIDX") Then column.ExtendedProperties.Remove("ColOrderIDX")
              With columnDescriptor
                ' Only non-default values are written. An empty caption, width 0, empty function
                ' name or order direction, -1 for group or order index, and Hidden False each
                ' leave their key absent. Hidden is stored as the number 1, not as a Boolean.
                If .Caption <> "" Then
                  column.ExtendedProperties.Add("Caption", .Caption)
                End If
                If .ColumnWidth <> 0 Then
                  column.ExtendedProperties.Add("ColWidth", .ColumnWidth)
                End If
                If .FunctionName <> "" Then
                  column.ExtendedProperties.Add("ColFunction", .FunctionName)
                End If
                If .GroupIndex <> -1 Then
                  column.ExtendedProperties.Add("ColGroupIDX", .GroupIndex)
                End If
                If .Hidden = True Then
                  column.ExtendedProperties.Add("Hidden", 1)
                End If
                If .OrderDirection <> "" Then
                  column.ExtendedProperties.Add("ColOrderDirection", .OrderDirection)
                End If
                If .OrderIndex <> -1 Then
                  column.ExtendedProperties.Add("ColOrderIDX", .OrderIndex)
                End If
              End With
            End If
          Next
          'Append to the list
          tableMap.Add(map.Key, table)
        Next
        Return tableMap
      End Get
    End Property

    ''' <summary>
    ''' Identifier links from source overwrite existing ones. Each descriptor group in source
    ''' replaces the group with the same list key entirely, as a new dictionary holding the same
    ''' descriptor objects; groups that only this map has are kept.
    ''' </summary>
    Public Sub CopyFrom(ByVal source As ColumnDescriptorMap)
      If source IsNot Nothing Then
        For Each map As KeyValuePair(Of String, String) In source._mapIdentifierToListPKey
          If _mapIdentifierToListPKey.ContainsKey(map.Key) Then
            _mapIdentifierToListPKey(map.Key) = map.Value
          Else
            _mapIdentifierToListPKey.Add(map.Key, map.Value)
          End If
        Next
        For Each map As KeyValuePair(Of String, Dictionary(Of Integer, ColumnDescriptor)) In source._columnDescriptorMap
          Dim descriptors As New Dictionary(Of Integer, ColumnDescriptor)
          If _columnDescriptorMap.ContainsKey(map.Key) Then
            _columnDescriptorMap(map.Key) = descriptors
          Else
            _columnDescriptorMap.Add(map.Key, descriptors)
          End If
          For Each kv As KeyValuePair(Of Integer, ColumnDescriptor) In map.Value
            descriptors.Add(kv.Key, kv.Value)
          Next
        Next
      End If
    End Sub

    ''' <summary>
    ''' Copies one identifier's link from source under a possibly different identifier: for example,
    ''' source "A" to key K becomes "B" to K here, overwriting any earlier link of "B". The group
    ''' for K is copied only when this map has no group for K, so an existing group is kept
    ''' unchanged. Nothing happens when rowIdentifierSource is Nothing or unknown in source.
    ''' </summary>
    Public Sub Merge(ByVal source As ColumnDescriptorMap, _
                     ByVal rowIdentifierSource As String, _
                     ByVal rowIdentifierDest As String)
      If Not rowIdentifierSource Is Nothing AndAlso source._mapIdentifierToListPKey.ContainsKey(rowIdentifierSource) Then
        Dim listPKey As String = source._mapIdentifierToListPKey(rowIdentifierSource)
        'Copy the list pKey
        If _mapIdentifierToListPKey.ContainsKey(rowIdentifierDest) Then
          _mapIdentifierToListPKey(rowIdentifierDest) = listPKey
        Else
          _mapIdentifierToListPKey.Add(rowIdentifierDest, listPKey)
        End If
        'Copy descriptor (if they not exist)
        If source._columnDescriptorMap.ContainsKey(listPKey) AndAlso Not _columnDescriptorMap.ContainsKey(listPKey) Then
          'Create new map
          Dim map As New Dictionary(Of Integer, ColumnDescriptor)
          'Fill with descriptors
          For Each kv As KeyValuePair(Of Integer, ColumnDescriptor) In source._columnDescriptorMap(listPKey)
            map.Add(kv.Key, kv.Value)
          Next
          'Register it
          _columnDescriptorMap.Add(listPKey, map)
        End If
      End If
    End Sub

    Public Overrides Function ToString() As String
      ' Builds detached nodes from the shared _xmlDoc, which only serves as their factory. The
      ' result is a Map element with one Identifier element per link, followed by one
      ' ColumnDescriptors element per group holding one Item element per descriptor.
      Dim xmlNodeRoot As XmlNode = _xmlDoc.CreateElement("Map")
      Dim xmlNodeList As XmlNode
      For Each map As KeyValuePair(Of String, String) In _mapIdentifierToListPKey
        xmlNodeList = xmlNodeRoot.AppendChild(_xmlDoc.CreateElement("Identifier"))
        xmlNodeList.Attributes.Append(_xmlDoc.CreateAttribute("Key")).Value = map.Key
        xmlNodeList.Attributes.Append(_xmlDoc.CreateAttribute("Value")).Value = map.Value
      Next
      For Each map As KeyValuePair(Of String, Dictionary(Of Integer, ColumnDescriptor)) In _columnDescriptorMap
        xmlNodeList = xmlNodeRoot.AppendChild(_xmlDoc.CreateElement("ColumnDescriptors"))
        For Each kv As KeyValuePair(Of Integer, ColumnDescriptor) In map.Value
          ' Appending to InnerXml re-parses the concatenated text, turning each descriptor's XML
          ' string into a child Item element.
          xmlNodeList.InnerXml &= CStr(kv.Value)
        Next
      Next
      Return xmlNodeRoot.OuterXml
    End Function

    ''' <summary>
    ''' Exposes the XML form as a settable property hidden from editors. Unlike LoadFromXml on its
    ''' own, the setter clears both dictionaries first, so afterwards the map holds only what the
    ''' given XML contains.
    ''' </summary>
    <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Property Xml() As String
      Get
        Return ToString()
      End Get
      Set(ByVal value As String)
        _columnDescriptorMap.Clear()
        _mapIdentifierToListPKey.Clear()
        LoadFromXml(value)
      End Set
    End Property

    ''' <summary>
    ''' Convert the xml string to ColumnDescriptorMap type
    ''' </summary>
    Public Overloads Shared Widening Operator CType(ByVal xml As String) As ColumnDescriptorMap
      ' Never returns Nothing: an empty or unreadable string yields an empty map, because
      ' LoadFromXml skips empty input and swallows parse errors.
      Dim columnDescriptorMap As New ColumnDescriptorMap
      columnDescriptorMap.LoadFromXml(xml)
      Return columnDescriptorMap
    End Operator

    ''' <summary>
    ''' Convert the ColumnDescriptorMap object to xml string
    ''' </summary>
    Public Overloads Shared Widening Operator CType(ByVal map As ColumnDescriptorMap) As String
      If map Is Nothing Then
        Return Nothing
      Else
        Return map.ToString
      End If
    End Operator

    ''' <summary>
    ''' Read-only settings of one column. They are written to XML as an Item element with one
    ''' attribute per public property and read back by matching attribute names to private fields.
    ''' </summary>
    Public Class ColumnDescriptor
      Private _caption As String
      Private _columnName As String
      Private _columnIndex As Integer
      Private _columnWidth As Integer
      Private _functionName As String
      Private _groupIndex As Integer
      Private _hidden As Boolean
      Private _listPKey As String
      Private _orderDirection As String
      Private _orderIndex As Integer

      Private Sub New()
      End Sub

      ''' <summary>
      ''' Maps each attribute to the private field named "_" plus the attribute name, ignoring case;
      ''' for example, ColumnIndex="3" sets _columnIndex to 3 through Convert.ChangeType. Attributes
      ''' with no matching field are ignored, fields with no attribute keep their defaults, and a
      ''' value that cannot be converted throws, which the String conversion turns into Nothing.
      ''' </summary>
      Private Sub New(ByVal xmlNode As XmlNode)
        Dim typeOfString As Type = GetType(String)
        If xmlNode IsNot Nothing Then
          For Each xmlAttr As XmlAttribute In xmlNode.Attributes
            Dim fld As FieldInfo = Me.GetType().GetField("_" & xmlAttr.Name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase Or BindingFlags.GetField)
            If fld IsNot Nothing Then
              If fld.FieldType Is typeOfString Then
                fld.SetValue(Me, xmlAttr.Value)
              Else
                'Convert the xml attribute to field type
                fld.SetValue(Me, Global.System.Convert.ChangeType(xmlAttr.Value, fld.FieldType))
              End If
            End If
          Next
        End If

      End Sub


      ''' <summary>
      ''' Stores each argument unchanged; Tables treats -1 as unset for groupIndex and orderIndex,
      ''' and 0 as unset for columnWidth.
      ''' </summary>
      Public Sub New(ByVal listPKey As String, _
                     ByVal columnName As String, _
                     ByVal columnIndex As Integer, _
                     ByVal columnWidth As Integer, _
                     ByVal caption As String, _
                     ByVal functionName As String, _
                     ByVal hidden As Boolean, _
                     ByVal groupIndex As Integer, _
                     ByVal orderIndex As Integer, _
                     ByVal orderDirection As String)
        _listPKey = listPKey
        _columnName = columnName
        _columnIndex = columnIndex
        _columnWidth = columnWidth
        _caption = caption
        _functionName = functionName
        _hidden = hidden
        _groupIndex = groupIndex
        _orderIndex = orderIndex
        _orderDirection = orderDirection
      End Sub


      ReadOnly Property Caption() As String
        Get
          Return _caption
        End Get
      End Property

      ReadOnly Property ColumnName() As String
        Get
          Return _columnName
        End Get
      End Property

      ReadOnly Property ColumnIndex() As Integer
        Get
          Return _columnIndex
        End Get
      End Property

      ReadOnly Property ColumnWidth() As Integer
        Get
          Return _columnWidth
        End Get
      End Property

      ReadOnly Property FunctionName() As String
        Get
          Return _functionName
        End Get
      End Property

      ReadOnly Property GroupIndex() As Integer
        Get
          Return _groupIndex
        End Get
      End Property

      ReadOnly Property Hidden() As Boolean
        Get
          Return _hidden
        End Get
      End Property

      ReadOnly Property ListPKey() As String
        Get
          Return _listPKey
        End Get
      End Property

      ReadOnly Property OrderDirection() As String
        Get
          Return _orderDirection
        End Get
      End Property

      ReadOnly Property OrderIndex() As Integer
        Get
          Return _orderIndex
        End Get
      End Property

      Public Overrides Function ToString() As String
        ' Goes through the XmlNode conversion, so the text is a single Item element.
        Return CType(Me, XmlNode).OuterXml
      End Function

      ''' <summary>
      ''' Load a ColumnDescriptor from a xml node
      ''' </summary>
      ''' <param name="xmlNode">An xml node containing a ColumnDescription descriptor</param>
      ''' <returns>Return a ColumnDescriptor</returns>
      Public Overloads Shared Widening Operator CType(ByVal xmlNode As XmlNode) As ColumnDescriptor
        Return New ColumnDescriptor(xmlNode)
      End Operator

      ''' <summary>
      ''' Convert a ColumnDescriptor to its xml node representation
      ''' </summary>
      ''' <param name="columnDescriptor">The column descriptor to convert</param>
      ''' <returns>Return a xml node</returns>
      Public Overloads Shared Widening Operator CType(ByVal columnDescriptor As ColumnDescriptor) As XmlNode
        ' Asserts an unrestricted permission set while reflection reads the properties;
        ' RevertAssert in Finally removes the assert even when a property read throws.
        Dim pset As New PermissionSet(PermissionState.Unrestricted)
        pset.Assert()
        Try
          Dim elemItem As XmlNode = _xmlDoc.CreateElement("Item")
          If columnDescriptor IsNot Nothing Then
            ' Every public instance property becomes an attribute named after it, holding its
            ' value converted to String; for example, Hidden becomes "True" or "False". These
            ' names match the private fields that the XmlNode constructor fills. A Nothing
            ' descriptor gives an Item element with no attributes.
            For Each prop As PropertyInfo In GetType(ColumnDescriptor).GetProperties(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.GetProperty)
              elemItem.Attributes.Append(_xmlDoc.CreateAttribute(prop.Name)).Value = CType(prop.GetValue(columnDescriptor, Nothing), String)
            Next
          End If
          Return elemItem
        Finally
          PermissionSet.RevertAssert()
        End Try
      End Operator

      ''' <summary>
      ''' Convert a xml string to ColumnDescriptor
      ''' </summary>
      Public Overloads Shared Widening Operator CType(ByVal xml As String) As ColumnDescriptor
        ' An empty or Nothing string gives a descriptor with every field at its default. XML that
        ' fails to parse or convert gives Nothing, which the map's Add(ColumnDescriptor) then
        ' skips.
        If xml = "" Then
          Return New ColumnDescriptor
        Else
          Try
            Dim xmlDoc As New XmlDocument()
            xmlDoc.LoadXml(xml)
            ' Only the document's first node is read, so the Item element must come first.
            Return New ColumnDescriptor(xmlDoc.FirstChild)
          Catch
            Return Nothing
          End Try
        End If
      End Operator

      ''' <summary>
      ''' Convert a ColumnDescriptor to its xml string representation
      ''' </summary>
      Public Overloads Shared Widening Operator CType(ByVal columnDescriptor As ColumnDescriptor) As String
        If columnDescriptor Is Nothing Then
          Return Nothing
        Else
          Return columnDescriptor.ToString
        End If
      End Operator

    End Class

  End Class

End Namespace
