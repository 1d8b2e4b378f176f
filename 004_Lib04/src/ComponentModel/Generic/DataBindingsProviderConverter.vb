' Type converter for DataBindingsProvider(Of T) that writes code rebuilding a provider from the
' instance it wraps. In the property grid it shows the properties of that wrapped instance rather
' than the provider's own properties. It lists those properties through T's declared type
' converter when T has one, and otherwise through TypeDescriptor for T.
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Globalization
Imports Lib04.Common.TypeCast
Imports System.Reflection

Namespace ComponentModel.Generic

    Public Class DataBindingsProviderConverter(Of T)
        Inherits TypeConverterBase

        Public Sub New()
            MyBase.New(GetType(DataBindingsProvider(Of T)))
        End Sub

        ''' <summary>
        ''' Used to generate the value
        ''' </summary>
        Public Overrides Function GetInstanceDescriptor(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object
            Dim prov As DataBindingsProvider(Of T) = CType(value, DataBindingsProvider(Of T))
            Dim ctor As Reflection.ConstructorInfo

            ctor = GetType(DataBindingsProvider(Of T)).GetConstructor(New Type() {GetType(T)})
            ' False marks the description incomplete, so the serializer may add property
            ' assignments after the constructor call.
            Return New InstanceDescriptor(ctor, New Object() {prov.Instance}, False)
        End Function

        ''' <summary>
        ''' Change the displayed value on design time
        ''' </summary>
        Public Overrides Function GetProperties(context As ITypeDescriptorContext, value As Object, attributes() As Attribute) As PropertyDescriptorCollection
            Dim valT As Type = GetType(T)
            ' False limits the search to attributes declared directly on T.
            Dim attrs As Attribute() = CType(TypeCast.AType(valT.GetCustomAttributes(False), GetType(Attribute)), Attribute())
            For Each attr As Attribute In attrs
                If TypeOf attr Is TypeConverterAttribute Then
                    ' The first TypeConverterAttribute decides the result; its converter needs a
                    ' parameterless constructor and is given the wrapped instance.
                    valT = Type.GetType(CType(attr, TypeConverterAttribute).ConverterTypeName())
                    Dim tc As TypeConverter = CType(valT.GetConstructor(New Type() {}).Invoke(New Object() {}), TypeConverter)
                    Return tc.GetProperties(context, CType(value, DataBindingsProvider(Of T)).Instance)
                End If
            Next
            ' Without a converter attribute, valT is still T, so properties are described from the
            ' type alone and value is not consulted.
            Return TypeDescriptor.GetProperties(valT, attributes)
        End Function

    End Class

End Namespace
