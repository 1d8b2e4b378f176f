' Typed key/value pair whose key is fixed after construction and whose value can be changed. The
' same pair is also reachable through an untyped interface and a type converter. The untyped
' members let code that only knows Object inspect the key and value types and read or write the
' pair. GetInstanceDescriptor lets the converter rebuild an instance from its key and value.
Imports System.Reflection

Namespace Common.Generic
    <System.ComponentModel.TypeConverter(GetType(Lib04.ComponentModel.KeyValuePairConverter))>
    Public Class KeyValuePairBase(Of TKey, TValue)
        Implements Lib04.Interfaces.IKeyValuePair

#Region "protected variables"
        Protected _key As TKey
        Protected _value As TValue
#End Region

#Region "public propertis"
        Public Sub New()
        End Sub

        Public Sub New(key As TKey, value As TValue)
            Me._key = key
            Me._value = value
        End Sub

        Public ReadOnly Property Key() As TKey
            Get
                Return Me._key
            End Get
        End Property

        Public Property Value() As TValue
            Get
                Return Me._value
            End Get
            Set(value As TValue)
                Me._value = value
            End Set
        End Property
#End Region

#Region "private methods"
        Private Function GetKeyType() As Type Implements Lib04.Interfaces.IKeyValuePair.GetKeyType
            Return GetType(TKey)
        End Function

        Private Function GetValueType() As Type Implements Lib04.Interfaces.IKeyValuePair.GetValueType
            Return GetType(TValue)
        End Function

        Private Function GetInstanceDescriptor() As System.ComponentModel.Design.Serialization.InstanceDescriptor Implements Lib04.Interfaces.IConverterSupport.GetInstanceDescriptor
            ' Looks up the (TKey, TValue) constructor on the runtime type, so a derived class is
            ' described through its own two-argument constructor, with the current Key and Value
            ' as arguments.
            Dim ctor As ConstructorInfo = Me.GetType.GetConstructor(New Type() {GetType(TKey), GetType(TValue)})
            Return New System.ComponentModel.Design.Serialization.InstanceDescriptor(ctor, New Object() {Me.Key, Me.Value})
        End Function

        Private Function IConverterSupport_GetType() As Type Implements Lib04.Interfaces.IConverterSupport.GetType
            Return Me.GetType
        End Function

        Private ReadOnly Property KeyValuePairBase_Key() As Object Implements Lib04.Interfaces.IKeyValuePair.Key
            Get
                Return Me.Key
            End Get
        End Property

        Private Property KeyValuePairBase_Value() As Object Implements Lib04.Interfaces.IKeyValuePair.Value
            Get
                Return Me.Value
            End Get
            Set(value As Object)
                ' Values of another type, and Nothing, are ignored silently: on a pair of String
                ' and Integer, setting "5" leaves the value unchanged.
                If TypeOf value Is TValue Then
                    Me.Value = CType(value, TValue)
                End If
            End Set
        End Property
#End Region
    End Class
End Namespace
