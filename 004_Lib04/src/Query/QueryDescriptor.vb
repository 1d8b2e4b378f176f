Imports System.Runtime.Serialization

Imports Lib04.Serialization


Namespace Query
''' <summary>
''' A list query: firm and context, filter items joined by a Boolean operator, the list columns
''' (or the key of a stored list), table selectors, precondition and value list condition, and for
''' an inline list its detail lists and caption. The filter, list item and detail lists are kept
''' by reference.
''' </summary>
<Serializable()>
Public Class QueryDescriptor
   Implements ISerializable

#Region " Data storage "

   Private _firm As String
   Private _context As String
   Private _filterItems As List(Of FilterItemDescriptor)
   Private _boolOp As String
   Private _ignoreRowCount As Boolean
   Private _listItems As List(Of ListItemDescriptor)
   Private _listPKey As String
   Private _tableSelectors As String
   Private _preCondition As String
   Private _valueListCondition As String
   Private _customizable As Boolean
   Private _detailLists As List(Of DetailListDescriptor)
   Private _caption As String
   Private _dialogResult As Short

#End Region

#Region " Object management "

   Public Sub New(ByVal firm As String, ByVal context As String, ByVal filterItems As List(Of FilterItemDescriptor), ByVal boolOp As String,
         ByVal ignoreRowCount As Boolean, ByVal listItems As List(Of ListItemDescriptor), ByVal tableSelectors As String,
         ByVal preCondition As String, ByVal valueListCondition As String, ByVal customizable As Boolean)
      Me.New(firm, context, filterItems, boolOp, ignoreRowCount, CType(Nothing, String), tableSelectors, preCondition, valueListCondition, customizable)
      ' A Nothing list becomes an empty one, so ListItems is never Nothing.
      Me._listItems = If(listItems, New List(Of ListItemDescriptor))
   End Sub

   Public Sub New(ByVal firm As String, ByVal context As String, ByVal filterItems As List(Of FilterItemDescriptor), ByVal boolOp As String,
         ByVal ignoreRowCount As Boolean, ByVal listItems As List(Of ListItemDescriptor), ByVal tableSelectors As String,
         ByVal preCondition As String, ByVal valueListCondition As String, ByVal customizable As Boolean,
         ByVal detailLists As List(Of DetailListDescriptor))
      Me.New(firm, context, filterItems, boolOp, ignoreRowCount, listItems, tableSelectors, preCondition, valueListCondition, customizable, detailLists, Nothing, 0)
   End Sub

   Public Sub New(ByVal firm As String, ByVal context As String, ByVal filterItems As List(Of FilterItemDescriptor), ByVal boolOp As String,
         ByVal ignoreRowCount As Boolean, ByVal listItems As List(Of ListItemDescriptor), ByVal tableSelectors As String,
         ByVal preCondition As String, ByVal valueListCondition As String, ByVal customizable As Boolean,
         ByVal detailLists As List(Of DetailListDescriptor), ByVal caption As String, ByVal dialogResult As Short)
      Me.New(firm, context, filterItems, boolOp, ignoreRowCount, listItems, tableSelectors, preCondition, valueListCondition, customizable)
      Me._detailLists = If(detailLists, New List(Of DetailListDescriptor))
      Me._caption = caption
      Me._dialogResult = dialogResult
   End Sub

   ''' <summary>
   ''' The columns come from the stored list listPKey.
   ''' </summary>
   Public Sub New(ByVal firm As String, ByVal context As String, ByVal filterItems As List(Of FilterItemDescriptor), ByVal boolOp As String,
         ByVal ignoreRowCount As Boolean, ByVal listPKey As String, ByVal tableSelectors As String,
         ByVal preCondition As String, ByVal valueListCondition As String, ByVal customizable As Boolean)
      Me._firm = firm
      Me._context = context
      Me._filterItems = If(filterItems, New List(Of FilterItemDescriptor))
      Me._boolOp = boolOp
      Me._ignoreRowCount = ignoreRowCount
      Me._listPKey = listPKey
      Me._listItems = New List(Of ListItemDescriptor)
      Me._detailLists = New List(Of DetailListDescriptor)
      Me._tableSelectors = tableSelectors
      Me._preCondition = preCondition
      Me._valueListCondition = valueListCondition
      Me._customizable = customizable
   End Sub

   Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      Dim infoHelper As New SerializationInfoHelper(info)

      Me._firm = infoHelper.GetString("_firm")
      Me._context = infoHelper.GetString("_context")
      Me._filterItems = If(TryCast(infoHelper.GetValue("_filterItems", GetType(List(Of FilterItemDescriptor))), List(Of FilterItemDescriptor)), New List(Of FilterItemDescriptor))
      Me._boolOp = infoHelper.GetString("_boolOp")
      Me._ignoreRowCount = infoHelper.GetBoolean("_ignoreRowCount")
      Me._listItems = If(TryCast(infoHelper.GetValue("_listItems", GetType(List(Of ListItemDescriptor))), List(Of ListItemDescriptor)), New List(Of ListItemDescriptor))
      Me._listPKey = infoHelper.GetString("_listPKey")
      Me._tableSelectors = infoHelper.GetString("_tableSelectors")
      Me._preCondition = infoHelper.GetString("_preCondition")
      Me._valueListCondition = infoHelper.GetString("_valueListCondition")
      Me._customizable = infoHelper.GetBoolean("_customizable")
      Me._detailLists = If(TryCast(infoHelper.GetValue("_detailLists", GetType(List(Of DetailListDescriptor))), List(Of DetailListDescriptor)), New List(Of DetailListDescriptor))
      Me._caption = infoHelper.GetString("_caption")
      Me._dialogResult = infoHelper.GetInt16("_dialogResult")
   End Sub

   Public Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
      info.AddValue("_firm", Me._firm)
      info.AddValue("_context", Me._context)
      info.AddValue("_filterItems", Me._filterItems, GetType(List(Of FilterItemDescriptor)))
      info.AddValue("_boolOp", Me._boolOp)
      info.AddValue("_ignoreRowCount", Me._ignoreRowCount)
      info.AddValue("_listItems", Me._listItems, GetType(List(Of ListItemDescriptor)))
      info.AddValue("_listPKey", Me._listPKey)
      info.AddValue("_tableSelectors", Me._tableSelectors)
      info.AddValue("_preCondition", Me._preCondition)
      info.AddValue("_valueListCondition", Me._valueListCondition)
      info.AddValue("_customizable", Me._customizable)
      info.AddValue("_detailLists", Me._detailLists, GetType(List(Of DetailListDescriptor)))
      info.AddValue("_caption", Me._caption)
      info.AddValue("_dialogResult", Me._dialogResult)
   End Sub

#End Region

#Region " Properties "

   Public ReadOnly Property Firm As String
      Get
         Return Me._firm
      End Get
   End Property

   Public ReadOnly Property Context As String
      Get
         Return Me._context
      End Get
   End Property

   Public ReadOnly Property FilterItems As List(Of FilterItemDescriptor)
      Get
         Return Me._filterItems
      End Get
   End Property

   Public ReadOnly Property BoolOp As String
      Get
         Return Me._boolOp
      End Get
   End Property

   Public ReadOnly Property IgnoreRowCount As Boolean
      Get
         Return Me._ignoreRowCount
      End Get
   End Property

   Public ReadOnly Property ListItems As List(Of ListItemDescriptor)
      Get
         Return Me._listItems
      End Get
   End Property

   Public ReadOnly Property ListPKey As String
      Get
         Return Me._listPKey
      End Get
   End Property

   Public ReadOnly Property TableSelectors As String
      Get
         Return Me._tableSelectors
      End Get
   End Property

   Public ReadOnly Property PreCondition As String
      Get
         Return Me._preCondition
      End Get
   End Property

   Public ReadOnly Property ValueListCondition As String
      Get
         Return Me._valueListCondition
      End Get
   End Property

   Public ReadOnly Property Customizable As Boolean
      Get
         Return Me._customizable
      End Get
   End Property

   Public ReadOnly Property DetailLists As List(Of DetailListDescriptor)
      Get
         Return Me._detailLists
      End Get
   End Property

   Public ReadOnly Property Caption As String
      Get
         Return Me._caption
      End Get
   End Property

#End Region

End Class
End Namespace
