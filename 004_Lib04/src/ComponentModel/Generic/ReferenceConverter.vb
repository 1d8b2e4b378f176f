' Type converter for a type derived from Reference(Of TTarget) that tells the designer serializer
' to rebuild a value through a constructor taking only its target.
Imports System.Globalization
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization

Namespace ComponentModel.Generic

    ''' <summary>
    ''' The constraint ties TItem to Reference(Of TTarget), which allows the cast in
    ''' GetInstanceDescriptor.
    ''' </summary>
    Public Class ReferenceConverter(Of TItem As Common.Generic.Reference(Of TTarget), TTarget)
        Inherits TypeConverterBase

        Public Sub New()
            MyBase.New(GetType(TItem))
        End Sub


        ''' <summary>
        ''' Used to generate the value
        ''' </summary>
        Public Overrides Function GetInstanceDescriptor(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object
            Dim ctor As Reflection.ConstructorInfo
            Dim ref As Common.Generic.Reference(Of TTarget) = CType(value, Common.Generic.Reference(Of TTarget))

            ' The lookup uses the value's runtime type, so each TItem must declare a constructor
            ' taking a single TTarget.
            ctor = ref.GetType().GetConstructor(New Type() {GetType(TTarget)})
            Return New InstanceDescriptor(ctor, New Object() {ref.Target}, True)
        End Function

    End Class

End Namespace
