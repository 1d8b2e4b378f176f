' Base for class-based enumerations whose items carry a comparable, equatable Id and a Name. The
' ordering operators compare Ids through CompareCore, which replaces a Nothing operand with the
' type's default item from Enumeration.GetDefault. Equals also requires both sides to have the
' same runtime type. The IConvertible members convert the Id for numeric targets, while ToString
' and string conversion return the Name.
Imports System.Diagnostics

<DebuggerDisplay("Name={Name}, Id={id}")>
Public MustInherit Class Enumeration(Of TId As {IComparable(Of TId), IEquatable(Of TId)})

  Implements Enumeration.IEnumeration

#Region " Static "

#Region " Methods "

#Region " Operators "

  Public Shared Operator <(value1 As Enumeration(Of TId), value2 As Enumeration(Of TId)) As Boolean
    Return CompareCore(value1, value2) < 0
  End Operator

  Public Shared Operator >(value1 As Enumeration(Of TId), value2 As Enumeration(Of TId)) As Boolean
    Return CompareCore(value1, value2) > 0
  End Operator

  Public Shared Operator <=(value1 As Enumeration(Of TId), value2 As Enumeration(Of TId)) As Boolean
    Return CompareCore(value1, value2) <= 0
  End Operator

  Public Shared Operator >=(value1 As Enumeration(Of TId), value2 As Enumeration(Of TId)) As Boolean
    Return CompareCore(value1, value2) >= 0
  End Operator

  Public Shared Operator =(value1 As Enumeration(Of TId), value2 As Enumeration(Of TId)) As Boolean
    Return CompareCore(value1, value2) = 0
  End Operator

  Public Shared Operator <>(value1 As Enumeration(Of TId), value2 As Enumeration(Of TId)) As Boolean
    Return CompareCore(value1, value2) <> 0
  End Operator

  ''' <summary>
  ''' The runtime type of whichever operand is not Nothing picks the default item used in place of
  ''' the Nothing one. So if the type has an item with Id 0, Nothing = thatItem is True. The null
  ''' rules below apply only when no default exists: two Nothings are equal, and Nothing sorts
  ''' first. GetDefault throws NotSupportedException for Id types other than Integer or Long, so a
  ''' comparison against Nothing throws for such types.
  ''' </summary>
  Private Shared Function CompareCore(value1 As Enumeration(Of TId), value2 As Enumeration(Of TId)) As Integer
    Dim enumerationType As Type
    If value1 IsNot Nothing Then
      enumerationType = value1.GetType
    ElseIf value2 IsNot Nothing Then
      enumerationType = value2.GetType
    Else
      enumerationType = Nothing
    End If

    If value1 Is Nothing AndAlso enumerationType IsNot Nothing Then value1 = DirectCast(Enumeration.GetDefault(enumerationType), Enumeration(Of TId))
    If value2 Is Nothing AndAlso enumerationType IsNot Nothing Then value2 = DirectCast(Enumeration.GetDefault(enumerationType), Enumeration(Of TId))

    If value1 Is Nothing AndAlso value2 Is Nothing Then
      Return 0
    ElseIf value1 Is Nothing Then
      Return -1
    ElseIf value2 Is Nothing Then
      Return 1
    Else
      ' Only the Ids are compared, so items of different enumeration classes with equal Ids count
      ' as equal here, unlike in Equals.
      Return value1.Id.CompareTo(value2.Id)
    End If
  End Function

#End Region

#End Region

#End Region

  Protected Sub New(id As TId, name As String)
    _id = id
    _name = name
  End Sub

#Region " Properties "

  Public ReadOnly Property Id As TId
    Get
      Return _id
    End Get
  End Property

  ''' <summary>
  ''' VB identifiers are case-insensitive, so this is the same field the constructor and Id use as
  ''' _id. SetId changes the value that Id, the comparisons and the conversions see.
  ''' </summary>
  Private _Id As TId
  Protected Sub SetId(id As TId)
    _Id = id
  End Sub

  Public ReadOnly Property Name As String Implements Enumeration.IEnumeration.Name
    Get
      Return _name
    End Get
  End Property

  Private _name As String
  ''' <summary>
  ''' A new name changes what ToString returns and what Enumeration.GetByName matches against.
  ''' </summary>
  Protected Sub SetName(name As String)
    _name = name
  End Sub

#End Region

  Public Overrides Function Equals(obj As Object) As Boolean
    Dim other = TryCast(obj, Enumeration(Of TId))
    If other Is Nothing Then Return False

    ' TryCast accepts any subclass, so the exact GetType check is what keeps a different
    ' enumeration class with the same Id from being equal.
    Return Me.GetType().Equals(obj.GetType()) AndAlso _id.Equals(other.Id)
  End Function

  ''' <summary>
  ''' Nothing sorts before this item. An object that is not an Enumeration(Of TId) yields 0.
  ''' Otherwise the Ids decide.
  ''' </summary>
  Public Function CompareTo(obj As Object) As Integer Implements IComparable.CompareTo
    If obj Is Nothing Then Return 1
    Dim other = TryCast(obj, Enumeration(Of TId))
    If other Is Nothing Then Return 0

    Return _id.CompareTo(other.Id)
  End Function

  Public Overrides Function ToString() As String
    Return Me.ToString(Nothing)
  End Function

  ''' <summary>
  ''' The provider is ignored; the Name is returned as is.
  ''' </summary>
  Public Overloads Function ToString(provider As IFormatProvider) As String Implements IConvertible.ToString
    Return _name
  End Function

  ''' <summary>
  ''' Each numeric conversion applies Convert to the boxed Id, so range limits come from Convert.
  ''' For example, an Integer Id of 300 makes ToByte throw OverflowException.
  ''' </summary>
  Private Function IConvertible_ToInt16(provider As IFormatProvider) As Short Implements IConvertible.ToInt16
    Return Convert.ToInt16(_Id)
  End Function

  Private Function IConvertible_ToUInt16(provider As IFormatProvider) As UShort Implements IConvertible.ToUInt16
    Return Convert.ToUInt16(_Id)
  End Function

  Private Function IConvertible_ToInt32(provider As IFormatProvider) As Integer Implements IConvertible.ToInt32
    Return Convert.ToInt32(_Id)
  End Function

  Private Function IConvertible_ToUInt32(provider As IFormatProvider) As UInteger Implements IConvertible.ToUInt32
    Return Convert.ToUInt32(_Id)
  End Function

  Private Function IConvertible_ToInt64(provider As IFormatProvider) As Long Implements IConvertible.ToInt64
    Return Convert.ToInt64(_Id)
  End Function

  Private Function IConvertible_ToUInt64(provider As IFormatProvider) As ULong Implements IConvertible.ToUInt64
    Return Convert.ToUInt64(_Id)
  End Function

  Private Function IConvertible_ToSingle(provider As IFormatProvider) As Single Implements IConvertible.ToSingle
    Return Convert.ToSingle(_Id)
  End Function

  Private Function IConvertible_ToDouble(provider As IFormatProvider) As Double Implements IConvertible.ToDouble
    Return Convert.ToDouble(_Id)
  End Function

  Private Function IConvertible_ToDecimal(provider As IFormatProvider) As Decimal Implements IConvertible.ToDecimal
    Return Convert.ToDecimal(_Id)
  End Function

  ''' <summary>
  ''' Joins the Id and Name with a semicolon: Id 3 and Name "Red" give "3;Red". ToType passes this
  ''' string to Convert.ChangeType for targets other than String and Object.
  ''' </summary>
  Private Function GetConvertibleValue() As String
    Return [String].Concat(Convert.ToString(_Id), ";", Name)
  End Function

  Private Function IConvertible_GetTypeCode() As TypeCode Implements IConvertible.GetTypeCode
    Return TypeCode.[Object]
  End Function

  ''' <summary>
  ''' Returns False for every item, whatever its Id.
  ''' </summary>
  Private Function IConvertible_ToBoolean(provider As IFormatProvider) As Boolean Implements IConvertible.ToBoolean
    Return False
  End Function

  Private Function IConvertible_ToChar(provider As IFormatProvider) As Char Implements IConvertible.ToChar
    Return Convert.ToChar(_Id)
  End Function

  Private Function IConvertible_ToSByte(provider As IFormatProvider) As SByte Implements IConvertible.ToSByte
    Return Convert.ToSByte(_Id)
  End Function

  Private Function IConvertible_ToByte(provider As IFormatProvider) As Byte Implements IConvertible.ToByte
    Return Convert.ToByte(_Id)
  End Function

  Private Function IConvertible_ToDateTime(provider As IFormatProvider) As DateTime Implements IConvertible.ToDateTime
    Return Convert.ToDateTime(_Id)
  End Function

  ''' <summary>
  ''' A String target gets the Name, an Object target gets the instance itself, and every other type
  ''' is converted from the "Id;Name" text.
  ''' </summary>
  Private Function IConvertible_ToType(conversionType As Type, provider As IFormatProvider) As Object Implements IConvertible.ToType
    If conversionType Is GetType(String) Then
      Return Me.ToString(provider)
    ElseIf conversionType Is GetType(Object) Then
      Return Me
    Else
      Return Convert.ChangeType(GetConvertibleValue(), conversionType, provider)
    End If
  End Function

End Class
