Imports System.ComponentModel
Imports Lib04.Common
Imports Lib04.Convert
Imports Lib04.Interfaces
Imports Xunit

Public Class ComponentModelTests

    <Fact>
    Public Sub ConvertBase_RoundTripThroughIConvert()
        Dim convert As IConvert = New IntegerBooleanConvert()
        Assert.Equal(True, convert.ConvertFrom(5))
        Assert.Equal(False, convert.ConvertFrom(0))
        Assert.Equal(0, convert.ConvertTo(False, 5))
        Dim inverse As IConvert = New InversBooleanConvert()
        Assert.Equal(True, inverse.ConvertTo(inverse.ConvertFrom(True), False))
        ' DBNull reads as the substitute (False), which the inverse converter turns to True.
        Assert.Equal(True, inverse.ConvertFrom(DBNull.Value))
    End Sub

    <Fact>
    Public Sub BerDateConvert_ReadsBackADateWrittenWithSeparators()
        Dim convert As New BerDateConvert(Date.MinValue, "{0:dd.MM.yyyy}")
        Dim text As String = convert.ConvertTo(New Date(2021, 3, 14), Nothing)
        Assert.Equal("14.03.2021", text)
        Assert.Equal(New Date(2021, 3, 14), convert.ConvertFrom(text))
    End Sub

    <Flags>
    Public Enum Rights
        Read = 2
        Write = 4
    End Enum

    <Fact>
    Public Sub EnumNodeConvert_KeepsAFlagCombination()
        Dim convert As New EnumNodeConvert(0, "Settings/Rights", GetType(Rights))
        Dim xml As String = convert.ConvertTo(Rights.Read Or Rights.Write, Nothing)
        Assert.Equal(6, convert.ConvertFrom(xml))
    End Sub

    <Fact>
    Public Sub ConvertClassAttribute_DiscoversTheConverters()
        Dim found = ConvertBase(Of String, Date).ConvertTypes
        Dim inverse = found.Single(Function(a) a.Name = "InversBoolean")
        Assert.Same(GetType(InversBooleanConvert), inverse.AssignedType)
        Assert.Contains(found, Function(a) a.AssignedType Is GetType(IntegerBooleanConvert))
    End Sub

    <Fact>
    Public Sub DynamicProperty_ThroughItsTypeConverter()
        Dim dp As New DynamicProperty("Width", 10, GetType(Integer), False)
        Dim converter As TypeConverter = TypeDescriptor.GetConverter(dp)
        Dim props As PropertyDescriptorCollection = converter.GetProperties(dp)
        Assert.Equal("Width", props("PropertyName").GetValue(dp))
        props("PropertyValue").SetValue(dp, 20)
        Assert.Equal(20, dp.PropertyValue)
        Assert.Equal(GetType(Integer), props("PropertyValue").PropertyType)
    End Sub

    Private Class Document
        Public Property Caption As String = "initial"
        Public Property Child As Document
    End Class

    Private Class TargetProvider
        Implements ITargetProvider
        Public Target As New Document
        Public Event TargetChanged(sender As Object, e As IEventArgs) Implements ITargetProvider.TargetChanged
        Public Event InitializationCompleted(sender As Object, e As IEventArgs) Implements ITargetProvider.InitializationCompleted
        Public Function GetTarget() As Object Implements ITargetProvider.GetTarget
            Return Target
        End Function
        Public ReadOnly Property IsInitializationCompleted As Boolean Implements ITargetProvider.IsInitializationCompleted
            Get
                Return True
            End Get
        End Property
    End Class

    <Fact>
    Public Sub ReflectedProperty_ReadsAndWritesTheTargetThroughItsTypeConverter()
        Dim provider As New TargetProvider
        Dim rp As New ReflectedProperty("Title", "Caption")
        rp.TargetProvider = provider
        Dim props As PropertyDescriptorCollection = TypeDescriptor.GetConverter(rp).GetProperties(rp)
        Assert.Equal("initial", props("PropertyValue").GetValue(rp))
        props("PropertyValue").SetValue(rp, "changed")
        Assert.Equal("changed", provider.Target.Caption)
        Assert.Equal("Caption", props("ReflectedPropertyName").GetValue(rp))
    End Sub

    <Fact>
    Public Sub ReflectedProperty_KeepsAPathBehindANothingObject()
        Dim provider As New TargetProvider
        Dim rp As New ReflectedProperty("Title", "Child.Caption")
        rp.TargetProvider = provider
        Assert.Equal("Child.Caption", rp.ReflectedPropertyName)
        rp.PropertyValue = "changed"
        provider.Target.Child = New Document
        rp.TargetProvider = provider
        Assert.Equal("initial", rp.PropertyValue)
    End Sub

End Class
