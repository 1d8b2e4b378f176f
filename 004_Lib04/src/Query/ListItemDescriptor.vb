' Describes one column of a query list: a field key, an encoded parameter string, a caption, a
' database type, a hidden flag, a column function and a sort position. The constructors chain from
' the shortest forms, so -1 marks both an unspecified database type and an unset sort index. The
' shared Generic factories build the parameter string with CreateLFldParams from key/value pairs
' and pair it with a fixed field key. Serialization stores each field under its own name and
' writes the database type as an integer.
Imports System.Runtime.Serialization

Imports PatConstants
Imports Lib04.Common.CommonFunctions
Imports Lib04.Serialization


Namespace Query
<Serializable()>
Public Class ListItemDescriptor
   Implements ISerializable

#Region " Data storage "

   Private _caption As String
   ''' <summary>
   ''' ReadOnly, so only the constructors can set it, including the deserialization constructor.
   ''' </summary>
   Private ReadOnly _dbType As enumDatabaseDataTypes
   Private _function As String
   Private _hidden As Boolean
   Private _lfldParams As String
   Private _lfldPKey As String
   Private _orderDirection As String
   ''' <summary>
   ''' -1 marks no sort position. Constructors that take no orderIndex leave it at -1.
   ''' </summary>
   Private _orderIndex As Integer = -1

#End Region


#Region " Object management "

   Public Sub New(ByVal lfldPKey As String, ByVal caption As String)
      ' -1 cast to the enum stands for an unspecified database type.
      Me.New(lfldPKey, caption, CType(-1, enumDatabaseDataTypes))
   End Sub

   Public Sub New(ByVal lfldPKey As String, ByVal caption As String, ByVal dbType As enumDatabaseDataTypes)
      Me._lfldPKey = lfldPKey
      Me._caption = caption
      Me._dbType = dbType
   End Sub

   Public Sub New(ByVal lfldPKey As String, ByVal lfldParams As String, ByVal caption As String)
      Call Me.New(lfldPKey, caption)

      Me._lfldParams = lfldParams
   End Sub

   Public Sub New(ByVal lfldPKey As String, ByVal lfldParams As String, ByVal caption As String, ByVal dbType As enumDatabaseDataTypes)
      Call Me.New(lfldPKey, caption, dbType)

      Me._lfldParams = lfldParams
   End Sub

   Public Sub New(ByVal lfldPKey As String, ByVal lfldParams As String, ByVal caption As String, ByVal hidden As Boolean,
         ByVal [function] As String, ByVal orderIndex As Integer, ByVal orderDirection As String)

      ' Chains through the three-string constructor, so the database type stays -1 for this
      ' overload.
      Call Me.New(lfldPKey, lfldParams, caption)

      Me._hidden = hidden
      Me._function = [function]
      Me._orderIndex = orderIndex
      Me._orderDirection = orderDirection
   End Sub

   Public Sub New(ByVal lfldPKey As String, ByVal lfldParams As String, ByVal caption As String, ByVal dbType As enumDatabaseDataTypes,
         ByVal hidden As Boolean, ByVal [function] As String, ByVal orderIndex As Integer, ByVal orderDirection As String)

      Call Me.New(lfldPKey, lfldParams, caption, dbType)

      Me._hidden = hidden
      Me._function = [function]
      Me._orderIndex = orderIndex
      Me._orderDirection = orderDirection
   End Sub


   Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      Dim infoHelper As New SerializationInfoHelper(info)

      Me._lfldPKey = infoHelper.GetString("_lfldPKey")
      Me._lfldParams = infoHelper.GetString("_lfldParams")
      Me._caption = infoHelper.GetString("_caption")
      ' Reads with -1, the value the constructors use when no type is supplied.
      Me._dbType = CType(infoHelper.GetInt32("_dbType", -1), enumDatabaseDataTypes)
      Me._hidden = infoHelper.GetBoolean("_hidden")
      Me._function = infoHelper.GetString("_function")
      Me._orderIndex = infoHelper.GetInt32("_orderIndex")
      Me._orderDirection = infoHelper.GetString("_orderDirection")
      infoHelper = Nothing
   End Sub


   Public Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
      info.AddValue("_lfldPKey", Me._lfldPKey)
      info.AddValue("_lfldParams", Me._lfldParams)
      info.AddValue("_caption", Me._caption)
      ' The enum is stored as Integer so the deserialization constructor can read it back with
      ' GetInt32.
      info.AddValue("_dbType", CInt(Me._dbType))
      info.AddValue("_hidden", Me._hidden)
      info.AddValue("_function", Me._function)
      info.AddValue("_orderIndex", Me._orderIndex)
      info.AddValue("_orderDirection", Me._orderDirection)
   End Sub

#End Region


#Region " Properties "

   Private Shared Function CreateLFldParams(ByVal ParamArray keyValuePairs() As String) As String
      Dim paras As New Dictionary(Of String, String)
      Dim i As Integer

      ' Arguments alternate key and value: length >> 1 is the pair count and i << 1 is the key's
      ' index. For example, ("TS0", "x", "FieldName", "f") gives TS0 = x and FieldName = f. An odd
      ' trailing key is ignored, and a repeated key keeps its last value.
      For i = 0 To (keyValuePairs.Length >> 1) - 1
         Dim itemIndex As Integer = i << 1
         paras(keyValuePairs(itemIndex)) = keyValuePairs(itemIndex + 1)
      Next i

      Return Global.PatConstants.ContextSpecific.List.GenericListFields.CreateLfldParams(paras)
   End Function

   Public Shared Function GenericDescription(ByVal aliasExpression As String, Optional ByVal caption As String = Nothing) As ListItemDescriptor
      Return New ListItemDescriptor("02299", CreateLFldParams("TS0", aliasExpression), caption)
   End Function

   Public Shared Function GenericId(ByVal aliasExpression As String, Optional ByVal caption As String = Nothing,
      Optional ByVal columnFunction As String = "KEY") As ListItemDescriptor
      Dim descriptor As New ListItemDescriptor("02300", CreateLFldParams("TS0", aliasExpression), caption)
      ' The field is set directly because Function has no setter. When no column function is
      ' passed, it defaults to "KEY".
      descriptor._function = columnFunction
      Return descriptor
   End Function

   Public Shared Function GenericListField(ByVal aliasExpression As String, ByVal fieldName As String,
      Optional ByVal caption As String = Nothing) As ListItemDescriptor
      ' Unlike the other factories, this adds FieldName as a second pair after TS0.
      Return New ListItemDescriptor("37a72c2f1bbe45eca9668ebc86bac52a", CreateLFldParams("TS0", aliasExpression, "FieldName", fieldName), caption)
   End Function

   Public Shared Function GenericRefPKey(ByVal aliasExpression As String, Optional ByVal caption As String = Nothing) As ListItemDescriptor
      Return New ListItemDescriptor("02415", CreateLFldParams("TS0", aliasExpression), caption)
   End Function


   Public ReadOnly Property Caption As String
      Get
         Return Me._caption
      End Get
   End Property

   Public ReadOnly Property DataBaseDataType As enumDatabaseDataTypes
      Get
         Return Me._dbType
      End Get
   End Property

   Public ReadOnly Property [Function] As String
      Get
         Return Me._function
      End Get
   End Property

   Public ReadOnly Property Hidden As Boolean
      Get
         Return Me._hidden
      End Get
   End Property

   Public ReadOnly Property LfldParams As String
      Get
         Return Me._lfldParams
      End Get
   End Property

   Public ReadOnly Property LfldPKey As String
      Get
         Return Me._lfldPKey
      End Get
   End Property

   Public ReadOnly Property NonDefaultProperties As Dictionary(Of String, Object)
      Get
         Dim dic As New Dictionary(Of String, Object)

         If Me._caption IsNot Nothing Then dic.Add("Caption", Me._caption)
         If Me._function IsNot Nothing Then dic.Add("Function", Me._function)
         ' Comparing a Boolean with Nothing compares it with False, so Hidden is listed only when
         ' True.
         If Me._hidden <> Nothing Then dic.Add("Hidden", Me._hidden)
         If Me._lfldParams IsNot Nothing Then dic.Add("LfldParams", Me._lfldParams)
         If Me._lfldPKey IsNot Nothing Then dic.Add("LfldPKey", Me._lfldPKey)
         If Me._orderDirection IsNot Nothing Then dic.Add("OrderDirection", Me._orderDirection)
         ' OrderIdx is always listed, even when it still holds -1.
         dic.Add("OrderIdx", Me._orderIndex)

         Return dic
      End Get
   End Property

   Public ReadOnly Property OrderDirection As String
      Get
         Return Me._orderDirection
      End Get
   End Property

   Public ReadOnly Property OrderIndex As Integer
      Get
         Return Me._orderIndex
      End Get
   End Property

#End Region

End Class
End Namespace
