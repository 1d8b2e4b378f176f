' Wraps one JSON column definition and converts that column's JSON cell tokens into .NET values of
' the declared type. Column reads its name, type and extended properties from the JSON definition.
' It resolves the type once and obtains a string converter for it from Converter. Converter keeps
' one converter per type in a shared dictionary guarded by a lock. It also turns byte and char
' array tokens into arrays, and builds extended-property hashtables from Key/Type/Value entries.
Imports System.Collections
Imports Newtonsoft.Json.Linq


Namespace Data.DataSource.JSONProvider

  Public Class Column
    Private _table As Table
    Private _jsonSource As JToken
    Private _dataType As System.Type = Nothing
    Private _extendedProperties As Hashtable
    ''' <summary>
    ''' Resolved on the first Convert call and reused for every later cell of this column.
    ''' </summary>
    Private _converter As Func(Of String, Object)

    Friend Sub New(table As Table, jsonSource As JToken)
      _table = table
      _jsonSource = jsonSource
    End Sub

    Public ReadOnly Property ColumnName As String
      Get
        ' The definition must contain a Name entry; the other properties also use it as the
        ' caption.
        Return _jsonSource("Name").ToString
      End Get
    End Property

    Public ReadOnly Property Caption As String
      Get
        Return ColumnName
      End Get
    End Property

    Public ReadOnly Property DataType As System.Type
      Get
        If _dataType Is Nothing Then
          ' Type.GetType returns Nothing for a name it cannot resolve, so DataType stays Nothing
          ' and the lookup is repeated on each access.
          _dataType = System.Type.GetType(_jsonSource("Type").ToString)
        End If
        Return _dataType
      End Get
    End Property

    Public ReadOnly Property ExtendedProperties As Hashtable
      Get
        ' Built once on first access; a definition without Properties yields an empty table.
        If _extendedProperties Is Nothing Then
          _extendedProperties = New Hashtable
          If _jsonSource("Properties") IsNot Nothing Then
            For Each item In _jsonSource("Properties")
              Converter.AddValueToPropertyList(_extendedProperties, item)
            Next
          End If
        End If
        Return _extendedProperties
      End Get
    End Property

    Friend Function Convert(token As JToken) As Object
      If _converter Is Nothing Then
        ' When GetConverter returns Nothing, the field stays Nothing, the lookup repeats on the
        ' next call, and the ?. below yields Nothing for the cell.
        _converter = Converter.GetConverter(DataType)
      End If
      ' Array tokens bypass the string converter, because their elements must be read one by one.
      If token.Type = JTokenType.Array Then
        Return Converter.ConvertArray(token, DataType)
      Else
        Return _converter?.Invoke(token.ToString)
      End If
    End Function
  End Class

  Friend Class Converter
    Private Shared _synObj As New Object
    Private Shared _knownConverters As New Dictionary(Of Type, Func(Of String, Object))

    ''' <summary>
    ''' Unsupported types return Nothing from inside the SyncLock, which still releases the lock,
    ''' and they are not cached. All six integer type codes share ConvertToInteger. DataSet is the
    ''' one non-primitive type that is accepted, and it is kept as a string.
    ''' </summary>
    Public Shared Function GetConverter(dataType As Type) As Func(Of String, Object)
      Dim converter As Func(Of String, Object) = Nothing
      If dataType Is Nothing Then Return Nothing
      SyncLock _synObj
        If Not _knownConverters.TryGetValue(dataType, converter) Then
          Select Case System.Type.GetTypeCode(dataType)
            Case TypeCode.String, TypeCode.Char
              converter = AddressOf ConvertToString
            Case TypeCode.DateTime
              converter = AddressOf ConvertToDateTime
            Case TypeCode.Byte
              converter = AddressOf Common.CommonFunctions.ConvertToByte
            Case TypeCode.Boolean
              converter = AddressOf Common.CommonFunctions.ConvertToBoolean
            Case TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                 TypeCode.Int64, TypeCode.UInt64
              converter = AddressOf Common.CommonFunctions.ConvertToInteger
            Case TypeCode.Single
              converter = AddressOf Common.CommonFunctions.ConvertToSingle
            Case TypeCode.Double
              converter = AddressOf Common.CommonFunctions.ConvertToDouble
            Case TypeCode.Decimal
              converter = AddressOf Common.CommonFunctions.ConvertToDecimal
            Case Else
              If dataType Is GetType(DataSet) Then
                converter = AddressOf ConvertToString
              Else
                Return Nothing
              End If
          End Select
          ' Add cannot meet a duplicate here, because TryGetValue failed under the same lock.
          _knownConverters.Add(dataType, converter)
        End If
      End SyncLock
      Return converter
    End Function

    Public Shared Function ConvertArray(token As JToken, datatype As Type) As Object
      ' The element type comes from trimming '[' and ']' off the full name, for example
      ' "System.Byte[]" becomes "System.Byte".
      Dim itemtType As Type = Type.GetType(datatype.FullName.Trim("[]".ToCharArray))
      If itemtType Is GetType(Byte) Then
        Dim items As IEnumerable(Of JToken) = token.Children
        Return items.Select(Function(child As JToken) child.Value(Of Byte)()).ToArray
      ElseIf itemtType Is GetType(Char) Then
        Dim items As IEnumerable(Of JToken) = token.Children
        Return items.Select(Function(child As JToken) child.Value(Of Char)()).ToArray
      Else
        ' Element types other than Byte and Char raise NotImplementedException.
        Throw New NotImplementedException("hier (Data.DataSource.JSONProvider.Converter) muss noch für den Datentyp: '" & datatype.FullName & "' programmiert werden!")
      End If
    End Function

    Public Shared Function ConvertToString(value As String) As Object
      Return value
    End Function

    Public Shared Function ConvertToDateTime(value As String) As Object
      If String.IsNullOrEmpty(value) Then
        ' A null or empty value becomes Date's default value instead of failing to parse.
        Return New Date
      Else
        ' Surrounding double quotes are removed before the date is parsed.
        Return Common.CommonFunctions.ConvertToDate(value.Trim(""""c))
      End If
    End Function


    ''' <summary>
    ''' Each entry has Key, Type and Value; the Value string is deserialized as JSON into the named
    ''' type. A PatConstants type is retried with ",PatConstants" added as the assembly name.
    ''' Entries without a Type store Nothing. Hashtable.Add throws on a duplicate key.
    ''' </summary>
    Public Shared Sub AddValueToPropertyList(ByRef list As Hashtable, jsonToken As JToken)
      Dim strTypeName As String = CStr(jsonToken("Type"))
      Dim _type As Type
      If Not String.IsNullOrEmpty(strTypeName) Then
        _type = Type.GetType(strTypeName, throwOnError:=False)
        If _type Is Nothing AndAlso strTypeName.StartsWith("PatConstants") Then
          _type = Type.GetType(strTypeName & ",PatConstants", throwOnError:=False)
        End If
        list.Add(jsonToken("Key").ToString,
                           Newtonsoft.Json.JsonConvert.DeserializeObject(CStr(jsonToken("Value")), _type))
      Else
        list.Add(jsonToken("Key").ToString, Nothing)
      End If
    End Sub

  End Class

End Namespace
