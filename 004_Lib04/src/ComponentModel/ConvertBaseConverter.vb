' Lets a designer serializer recreate an IConvert value and lets the value add its own entries to
' the property grid. GetInstanceDescriptor looks for a public constructor whose parameters can all
' be filled, by name, from the value's dynamic properties, plus an InsteadOfDBNull argument when
' the value supports it. If no constructor fits, it falls back to the parameterless constructor.
' GetProperties takes the descriptors the base converter produced and passes them to the unwrapped
' IConvert to extend.
Imports Lib04.Common.CommonFunctions

Namespace ComponentModel
  Public Class ConvertBaseConverter
    Inherits TypeConverterBase

    Public Sub New()
      MyBase.New(GetType(Lib04.Interfaces.IConvert))
    End Sub

    Public Overrides Function GetInstanceDescriptor(context As System.ComponentModel.ITypeDescriptorContext, _
                                                    culture As System.Globalization.CultureInfo, value As Object) As Object
      Dim Convert As Lib04.Interfaces.IConvert = DirectCast(value, Lib04.Interfaces.IConvert)
      Dim DynamicPropertyList As ArrayList = New ArrayList(Convert.DynamicProperties)
      Dim DynamicProperties As New Lib04.Collections.DynamicPropertyList
      Dim DynamicProperty As Lib04.Common.DynamicProperty = Nothing
      Dim ConstructorInfo As System.Reflection.ConstructorInfo
      Dim ParameterInfo As System.Reflection.ParameterInfo
      Dim Index As Integer
      Dim ConstructorInfoA() As System.Reflection.ConstructorInfo = Convert.GetType.GetConstructors()

      DynamicProperties.AddRange(Convert.DynamicProperties)
      For Each ConstructorInfo In ConstructorInfoA
        Dim ParameterInfoA() As System.Reflection.ParameterInfo = ConstructorInfo.GetParameters()

        ' A constructor is only tried if its parameter count equals the number of dynamic
        ' properties, plus one when InsteadOfDbNull is supported; for example, 2 properties with
        ' support means only 3-parameter constructors are tried.
        If ParameterInfoA.Length = DynamicProperties.Count + If(Convert.InsteadOfDbNullSupported, 1, 0) Then
          Dim ParameterList As New ArrayList
          For Index = 0 To ParameterInfoA.Length - 1
            ParameterInfo = ParameterInfoA(Index)
            ' Parameters are matched by name, not position, so argument order follows the
            ' constructor's own parameter order.
            If Not DynamicProperties.TryGetValue(ParameterInfo.Name, DynamicProperty) Then
              If String.Equals(ParameterInfo.Name, "InsteadOfDBNull", StringComparison.InvariantCultureIgnoreCase) AndAlso Convert.InsteadOfDbNullSupported() Then
                ParameterList.Add(Convert.InsteadOfDbNull)
              Else
                ' Leaving the loop early keeps Index below the parameter count, and the check
                ' after the loop uses that to reject this constructor.
                Exit For
              End If
            Else
              ParameterList.Add(DynamicProperty.PropertyValue)
            End If
          Next
          ' A loop that runs to the end leaves Index equal to Length, which means every parameter
          ' got a value.
          If Index = ParameterInfoA.Length Then
            Return New System.ComponentModel.Design.Serialization.InstanceDescriptor(ConstructorInfo, ParameterList, True)
          End If
        End If
      Next
      ' No constructor matched, so the instance is described as built by the parameterless
      ' constructor with no arguments.
      ConstructorInfo = Convert.GetType.GetConstructor(New Type() {})
      Return New System.ComponentModel.Design.Serialization.InstanceDescriptor(ConstructorInfo, New Object() {}, True)
    End Function

    Public Overrides Function GetProperties(context As System.ComponentModel.ITypeDescriptorContext, _
                                            value As Object, Attributes() As System.Attribute) As System.ComponentModel.PropertyDescriptorCollection
      Dim PropertyDescriptors As System.ComponentModel.PropertyDescriptorCollection = MyBase.GetProperties(context, value, Attributes)

      If Not value Is Nothing Then
        ' The value goes through TypeCast.UnWrap for the IConvert type before the cast, so the
        ' cast is made on what UnWrap returns.
        Dim Convert As Lib04.Interfaces.IConvert = DirectCast(Lib04.Common.TypeCast.TypeCast.UnWrap(value, GetType(Lib04.Interfaces.IConvert)), Lib04.Interfaces.IConvert)

        ' The IConvert extends the same collection the base converter returned, and that
        ' collection is what this method returns.
        Convert.AddProperties(PropertyDescriptors)
      End If
      Return PropertyDescriptors
    End Function

  End Class
End Namespace
