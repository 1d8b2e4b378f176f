' Type converter for NamedReference(Of T) that tells the designer serializer to rebuild a value
' through the constructor taking the reference and then its name.
Imports System.Globalization
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization

Namespace ComponentModel.Generic

    Public Class NamedReferenceConverter(Of T)
        Inherits TypeConverterBase

        Public Sub New()
            MyBase.New(GetType(Common.Generic.NamedReference(Of T)))
        End Sub

        ''' <summary>
        ''' Used to generate the value
        ''' </summary>
        Public Overrides Function GetInstanceDescriptor(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object
            Dim ctor As Reflection.ConstructorInfo
            Dim namedRef As Common.Generic.NamedReference(Of T) = CType(value, Common.Generic.NamedReference(Of T))

            ' The constructor is sought on the value's runtime type, so a subclass needs its own
            ' (T, String) constructor; True marks the description complete.
            ctor = namedRef.GetType().GetConstructor(New Type() {GetType(T), GetType(String)})
            Return New InstanceDescriptor(ctor, New Object() {namedRef.Reference, namedRef.Name}, True)
        End Function

    End Class


End Namespace
