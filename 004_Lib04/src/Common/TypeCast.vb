Imports System.ComponentModel
Imports Lib04.Interfaces

Namespace Common
    Namespace TypeCast
        <HideModuleName()>
        Public Module TypeCast
            ''' <summary>
            ''' Translates the array to Type[] array.
            ''' The underlying object of the original array iOriginalArray is unchanged.
            ''' </summary>
            ''' <param name="array"></param>
            ''' <param name="type"></param>
            ''' <returns></returns>
            ''' <remarks></remarks>
        Public Function AType(ByVal array As Array, ByVal type As Type) As Array
            ' A new array is always returned. Nothing gives an empty array of the requested type,
            ' and a multi-dimensional array comes out flat in row-major order, so a 2x3 array
            ' gives 6 elements.
            Dim arrayList As ArrayList
            If (array IsNot Nothing) Then
                arrayList = New ArrayList(array)
            Else
                arrayList = New ArrayList
            End If
            ' ToArray throws InvalidCastException when an element cannot be stored in an array of
            ' type.
            Return arrayList.ToArray(type)
        End Function

        ''' <summary>
        ''' Translates the array to Type array of type T.
        ''' The underlying object of the original array iOriginalArray is unchanged.
        ''' </summary>
        ''' <param name="array"></param>
        ''' <typeparam name="T"></typeparam>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function AType(Of T)(ByVal array As Array) As T()
            Dim arrayList As ArrayList
            If (array IsNot Nothing) Then
                arrayList = New ArrayList(array)
            Else
                arrayList = New ArrayList
            End If
            ' Same rules as the non-generic overload. The cast cannot fail because ToArray builds
            ' a T() array.
            Return DirectCast(arrayList.ToArray(GetType(T)), T())
        End Function

        Public Function AType(ByVal array As ICollection, ByVal type As Type) As Array
            Dim arrayList As ArrayList
            If (array IsNot Nothing) Then
                arrayList = New ArrayList(array)
            Else
                arrayList = New ArrayList
            End If
            Return arrayList.ToArray(type)
        End Function

        Public Function UnWrap(ByVal instance As Object, ByVal type As Type) As Object
            ' An IDataBindingsProvider contains one and only one instance in IDataBindingsProvider.Instance
            If instance IsNot Nothing Then
                ' Checked before ICustomTypeDescriptor, so an object implementing both is never
                ' unwrapped through its default property.
                If TypeOf instance Is IDataBindingsProvider Then
                    With DirectCast(instance, IDataBindingsProvider)
                        If type IsNot Nothing AndAlso _
                            .Instance IsNot Nothing AndAlso _
                            type.IsAssignableFrom(.Instance.GetType) Then
                            ' Unwrapped only if Instance fits type. Otherwise, and when type is
                            ' Nothing, the wrapper itself is returned.
                            instance = .Instance
                        End If
                    End With
                ElseIf TypeOf instance Is ICustomTypeDescriptor Then
                    ' An instance that already fits type is returned as it is.
                    If type IsNot Nothing AndAlso Not type.IsAssignableFrom(instance.GetType) Then
                        ' Unqualified type
                        ' Lets check if the ICustomTypeDescriptor provides a property of type type
                        Dim propertyDescriptor As PropertyDescriptor = DirectCast(instance, ICustomTypeDescriptor).GetDefaultProperty
                        If (propertyDescriptor IsNot Nothing) AndAlso _
                            type.IsAssignableFrom(propertyDescriptor.PropertyType) Then
                            instance = propertyDescriptor.GetValue(instance)
                        End If
                    End If
                End If
            End If
            Return instance
        End Function
        End Module
    End Namespace
End Namespace
