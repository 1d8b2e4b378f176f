' Exposes only the bits selected by a mask: reading returns the masked bits, and writing replaces
' just those bits in the current stored integer while keeping the rest. The mask is kept both in a
' field used by the conversions and in a dynamic property, and the Mask setter updates both.
' AddProperties builds its descriptor from the public Mask property.
Namespace Convert

<ConvertClass("MaskInt")> _
Public Class MaskIntConvert
    Inherits ConvertBase(Of Integer, Integer)

	Private Const csMask As String = "mask"
    Private _mask As Integer

    ''' <summary>
    ''' With the default mask of 0, reading always gives 0 and writing returns the current value.
    ''' </summary>
    Public Sub New()
        Me.New(0)
    End Sub
	Public Sub New(ByVal mask As Integer)
        MyBase.New(0, _
            New Common.DynamicProperty(csMask, mask, GetType(Integer), False) _
            )
        _mask = mask
    End Sub
    Public Overrides Function ConvertFrom(ByVal value As Integer) As Integer
        Return value And _mask
    End Function
    Public Overrides Function ConvertTo(ByVal value As Integer, ByVal currentValue As Integer) As Integer
        ' Or followed by Xor clears the mask bits in currentValue, and the masked bits of value
        ' are then ORed in. With mask &H0F, current &HA5 and value &H03, this gives &HA0 Or &H03 =
        ' &HA3.
        Return ((currentValue Or _mask) Xor _mask) Or (_mask And value)
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return False
    End Function
    Public Property Mask() As Integer
        Get
            Return _mask
        End Get
        Set(ByVal value As Integer)
            _mask = value
            _dynamicProperties(csMask).PropertyValue = value
        End Set
    End Property
	Protected Overrides Sub AddProperties(pdc As System.ComponentModel.PropertyDescriptorCollection)
		MyBase.AddProperties(pdc)
		Dim pd As System.ComponentModel.PropertyDescriptor = pdc.Find("Mask", True)
		If pd IsNot Nothing Then pdc.Remove(pd)
		pdc.Add(New Lib04.ComponentModel.PropertyDescriptorProxy(New Lib04.ComponentModel.PropertyInfoDescriptor(GetType(MaskIntConvert).GetProperty("Mask", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.IgnoreCase Or System.Reflection.BindingFlags.GetProperty), True)))
	End Sub
End Class
End Namespace
