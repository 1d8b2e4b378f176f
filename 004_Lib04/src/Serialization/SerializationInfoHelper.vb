Imports System.Runtime.Serialization
Namespace Serialization
  ''' <summary>
  ''' Wraps a SerializationInfo so that reading a name that was never stored returns a default value
  ''' instead of throwing. The set of names is captured once in the constructor, and values are
  ''' still read through the wrapped info.
  ''' </summary>
  Public Class SerializationInfoHelper
    ''' <summary>
    ''' Only the keys are consulted by the getters. Each value kept here is the first one enumerated
    ''' under its name.
    ''' </summary>
    Private _entries As New Dictionary(Of String, Object)
    Private _info As Global.System.Runtime.Serialization.SerializationInfo

    Public Sub New(info As Global.System.Runtime.Serialization.SerializationInfo)
      _info = info
      Dim enumerator = info.GetEnumerator
      Dim entry As Global.System.Runtime.Serialization.SerializationEntry
      While enumerator.MoveNext
        entry = enumerator.Current
        ' Skipping names already present keeps Add from throwing on a repeated name, so the first
        ' occurrence wins.
        If Not _entries.ContainsKey(entry.Name) Then _entries.Add(entry.Name, entry.Value)
      End While
    End Sub

    Public Function Contains(ByVal name As String) As Boolean
      ' A null or empty name gives False here. The getters below pass the name straight to
      ' ContainsKey, which throws ArgumentNullException for Nothing.
      Return (Not String.IsNullOrEmpty(name) AndAlso _entries.ContainsKey(name))
    End Function

    Public Function GetBoolean(ByVal name As String) As Boolean
      Return If(_entries.ContainsKey(name), _info.GetBoolean(name), False)
    End Function

    Public Function GetChar(ByVal name As String) As Char
      ' An absent name takes the empty-string branch and relies on CChar to turn it into a Char.
      Return CChar(If(_entries.ContainsKey(name), _info.GetChar(name), ""))
    End Function

    Public Function GetSByte(ByVal name As String) As SByte
      Return CSByte(If(_entries.ContainsKey(name), _info.GetSByte(name), 0))
    End Function

    Public Function GetByte(ByVal name As String) As Byte
      Return CByte(If(_entries.ContainsKey(name), _info.GetByte(name), 0))
    End Function

    Public Function GetInt16(ByVal name As String) As Short
      Return CShort(If(_entries.ContainsKey(name), _info.GetInt16(name), 0))
    End Function

    Public Function GetUInt16(ByVal name As String) As UShort
      Return CUShort(If(_entries.ContainsKey(name), _info.GetUInt16(name), 0))
    End Function

    Public Function GetInt32(ByVal name As String) As Integer
      Return If(_entries.ContainsKey(name), _info.GetInt32(name), 0)
    End Function

    ''' <summary>
    ''' This uses the same lookup as the one-argument overload, but an absent name yields the
    ''' caller's value. For example, GetInt32("Count", 5) returns 5 when "Count" was never added.
    ''' </summary>
    Public Function GetInt32(ByVal name As String, ByVal defaultValue As Integer) As Integer
      Return If(_entries.ContainsKey(name), _info.GetInt32(name), defaultValue)
    End Function

    Public Function GetUInt32(ByVal name As String) As UInteger
      ' Both branches are boxed to Object so the If operator has a single type, and CUInt then
      ' converts the result. An absent name gives 0.
      Return CUInt(If(_entries.ContainsKey(name), CObj(_info.GetUInt32(name)), CObj(0)))
    End Function

    Public Function GetInt64(ByVal name As String) As Long
      Return If(_entries.ContainsKey(name), _info.GetInt64(name), 0L)
    End Function

    Public Function GetUInt64(ByVal name As String) As ULong
      Return CULng(If(_entries.ContainsKey(name), CObj(_info.GetUInt64(name)), CObj(0)))
    End Function

    Public Function GetSingle(ByVal name As String) As Single
      Return CSng(If(_entries.ContainsKey(name), _info.GetSingle(name), 0.0))
    End Function

    Public Function GetDouble(ByVal name As String) As Double
      Return If(_entries.ContainsKey(name), _info.GetDouble(name), 0.0)
    End Function

    Public Function GetDecimal(ByVal name As String) As Decimal
      Return CDec(If(_entries.ContainsKey(name), _info.GetDecimal(name), 0.0))
    End Function

    Public Function GetDateTime(ByVal name As String) As Date
      ' An absent name gives Date.MinValue.
      Return If(_entries.ContainsKey(name), _info.GetDateTime(name), Date.MinValue)
    End Function

    Public Function GetString(ByVal name As String) As String
      Return If(_entries.ContainsKey(name), _info.GetString(name), Nothing)
    End Function

    Public Function GetValue(ByVal name As String, ByVal type As Type) As Object
      ' An absent name gives Nothing. When the name is present, the wrapped info converts the
      ' stored value to the requested type.
      Return If(_entries.ContainsKey(name), _info.GetValue(name, type), Nothing)
    End Function

    Public Function GetValue(Of TResult)(ByVal name As String) As TResult
      ' If the name is absent, or the stored value is not a TResult, the method returns the
      ' default of TResult (for example 0 for Integer), so a type mismatch is not reported.
      Dim value As Object = GetValue(name, GetType(TResult))
      Return CType(If(TypeOf value Is TResult, value, Nothing), TResult)
    End Function
  End Class
End Namespace
