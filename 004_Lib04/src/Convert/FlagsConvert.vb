' Maps a Boolean to one flag, or a group of flag bits, inside an Integer bit mask column. Reading
' is True when all bits of the flag are set. Writing sets or clears those bits in the current
' column value. Flag 0 is a special case: it means "True when the whole value is zero". The
' constructor and the Flag setter both work out whether the flag has more than one bit among bits
' 0 to 30. That decides whether writing False may clear bits.
Imports System.ComponentModel
Imports Lib04.ComponentModel
Imports System.Reflection
Imports Lib04.Common

Namespace Convert

  ''' <summary>
  ''' Konvertierung, die einen Flag-Integer in einen Boolean-Wert wandelt. 
  ''' aus <see cref="ConvertFrom"/> ist durch <see cref="Flag"/> definiert bzw. lässt sich dort verändern. 
  ''' Die Rückrichtung <see cref="ConvertTo"/> verändert den übergebenen Integer-Wert entsprechend.
  ''' </summary>
  ''' <remarks></remarks>
  <ConvertClass("Flags")>
  Public Class FlagsConvert
    Inherits ConvertBase(Of Integer, Boolean)

    ' ########################################################################
    Private Const csFlag As String = "flag"
    ''' <summary>
    ''' True when the flag has more than one bit set. In that case writing False leaves the value
    ''' untouched.
    ''' </summary>
    Private _combinedFlags As Boolean
    Private _flag As Integer


    ' ########################################################################
    Public Sub New()
      Me.New(0)
    End Sub

    Public Sub New(flag As Integer)
      ' False is the DBNull substitute.
      MyBase.New(False, New DynamicProperty(csFlag, flag, GetType(Integer), False))
      _flag = flag
      ' Shifting left moves i through bits 0 to 30. After bit 30 it becomes negative and the loop
      ' ends, so bit 31 is never counted. Flag 6 (binary 110) counts 2, so it is combined.
      Dim i As Integer = 1
      Dim AnzahlFlags As Integer
      Do
        If (_flag And i) <> 0 Then
          AnzahlFlags += 1
        End If
        i <<= 1
      Loop Until i < 0
      _combinedFlags = AnzahlFlags > 1
    End Sub

    Public Overrides Function ConvertFrom(value As Integer) As [Boolean]
      If _flag = 0 Then
        ' With flag 0, only a column value of 0 reads as True.
        Return value = 0
      Else
        ' Every flag bit must be set. With flag 6, the value 4 reads False and the value 7 reads
        ' True.
        Return (value And _flag) = _flag
      End If
    End Function

    Public Overrides Function ConvertTo(value As Boolean,
                                        currentValue As Integer) As Integer
      If _flag = 0 Then
        ' With flag 0, writing True zeroes the value, while False keeps the current value.
        Return IIf(value, 0, currentValue)
      ElseIf value Then
        Return currentValue Or _flag
      ElseIf _combinedFlags Then
        ' For a combined flag, False changes nothing. With flag 6, the value 7 stays 7.
        Return currentValue
      Else
        ' Or then Xor clears exactly the flag bits. With flag 4 and current value 7: 7 Or 4 is 7,
        ' and 7 Xor 4 is 3.
        Return (currentValue Or _flag) Xor _flag
      End If
    End Function

    Public Overrides Function InsteadOfDbNullSupported() As Boolean
      Return False
    End Function

    Public Overrides Function FieldInfoInsertSupported() As Boolean
      ' ----------------------------------------------------------------------
      Return True
    End Function

    ''' <summary>
    ''' Anzupassenden Flag
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Flag As Integer
      Get
        Return _flag
      End Get
      Set(value As Integer)
        _flag = value
        ' More than one of bits 0 to 30 set, counted as in the constructor.
        _combinedFlags = ((value And &H7FFFFFFF) And ((value And &H7FFFFFFF) - 1)) <> 0
        _dynamicProperties(csFlag).PropertyValue = value
      End Set
    End Property

    Protected Overrides Sub AddProperties(pdc As PropertyDescriptorCollection)
      ' ----------------------------------------------------------------------
      MyBase.AddProperties(pdc)
      ' The "flag" dynamic property is replaced by a descriptor bound to Flag. Editing through the
      ' dynamic property alone would not update _flag or _combinedFlags.
      Dim pd As PropertyDescriptor = pdc.Find("Flag", True)
      If pd IsNot Nothing Then
        pdc.Remove(pd)
      End If
      pdc.Add(New PropertyDescriptorProxy(New PropertyInfoDescriptor(GetType(FlagsConvert).GetProperty("Flag",
                                                                                                       BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.GetProperty),
                                                                     True)))
    End Sub

  End Class

End Namespace
