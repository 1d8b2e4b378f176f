' A PropertyDescriptor whose reading, writing and resetting are handed to callbacks supplied by
' the caller, so a property can be described without writing a class for it. The generic subclass
' fixes the owner and property types as type arguments. The non-generic Create overloads build
' such a descriptor when those types are known only at run time. They emit a small dynamic method
' that calls the generic constructor and cache it per owner and property type pair. Which
' callbacks were supplied decides whether the property is read-only and whether it can be reset.
Imports System.Reflection.Emit

Namespace ComponentModel.Generic

    ''' <summary>
    ''' CallbackPropertyDescriptor allows you to automatically create a Descriptor without creating additional class as well.
    ''' </summary>
    Public MustInherit Class CallbackPropertyDescriptor
        Inherits System.ComponentModel.PropertyDescriptor

        Public Sub New(ByVal name As String)
            ' The descriptor starts with an empty attribute array.
            MyBase.New(name, New Attribute() {})
        End Sub

        ''' <summary>
        ''' With both types known at compile time, the generic constructor is called directly and no
        ''' reflection is used.
        ''' </summary>
        Public Shared Function Create(Of TOwner, TProperty)(ByVal name As String, getter As Func(Of Object, Object), Optional ByVal setter As Action(Of Object, Object) = Nothing, Optional ByVal resetter As Action(Of Object) = Nothing) As CallbackPropertyDescriptor
            Return New CallbackPropertyDescriptor(Of TOwner, TProperty)(name, getter, setter, resetter)
        End Function

        ''' <summary>
        ''' Forwards to the Type-based overload, so it uses the same factory cache.
        ''' </summary>
        Public Shared Function Create(Of TOwner)(ByVal propertyType As Type, ByVal name As String, getter As Func(Of Object, Object), Optional ByVal setter As Action(Of Object, Object) = Nothing, Optional ByVal resetter As Action(Of Object) = Nothing) As CallbackPropertyDescriptor
            Return Create(GetType(TOwner), propertyType, name, getter, setter, resetter)
        End Function

        Public Shared Function Create(ownerType As Type, propertyType As Type, ByVal name As String, getter As Func(Of Object, Object), Optional ByVal setter As Action(Of Object, Object) = Nothing, Optional ByVal resetter As Action(Of Object) = Nothing) As CallbackPropertyDescriptor
            ' The static local is created once and reused by every call; the outer key is the
            ' owner type, the inner key the property type, and each value is a factory delegate.
            Static _factories As Dictionary(Of Type, Dictionary(Of Type, Func(Of String, Func(Of Object, Object), Action(Of Object, Object), Action(Of Object), CallbackPropertyDescriptor))) = New Dictionary(Of Type, Dictionary(Of Type, Func(Of String, Func(Of Object, Object), Action(Of Object, Object), Action(Of Object), CallbackPropertyDescriptor))) ' key is owner type

            Dim f As Func(Of String, Func(Of Object, Object), Action(Of Object, Object), Action(Of Object), CallbackPropertyDescriptor)
            Dim cache As Dictionary(Of Type, Func(Of String, Func(Of Object, Object), Action(Of Object, Object), Action(Of Object), CallbackPropertyDescriptor))

            If _factories.ContainsKey(ownerType) Then
                cache = _factories(ownerType)
            Else
                cache = New Dictionary(Of Type, Func(Of String, Func(Of Object, Object), Action(Of Object, Object), Action(Of Object), CallbackPropertyDescriptor))
                _factories.Add(ownerType, cache)
            End If

            If cache.ContainsKey(propertyType) Then
                f = cache(propertyType)
            Else
                ' The generic type is named by text: the base FullName, the arity marker "`2",
                ' then each type argument's assembly-qualified name in double brackets, as in
                ' "...CallbackPropertyDescriptor`2[[<owner name>],[<property name>]]".
                Dim callbackType As Type = System.Type.GetType(GetType(CallbackPropertyDescriptor).FullName & "`2[[" & ownerType.AssemblyQualifiedName & "],[" & propertyType.AssemblyQualifiedName & "]]", False, True)
                ' The four parameter types must match the generic constructor exactly; its
                ' optional parameters still count in the signature.
                Dim ctor As System.Reflection.ConstructorInfo = callbackType.GetConstructor(New Type() {GetType(String), GetType(Func(Of Object, Object)), GetType(Action(Of Object, Object)), GetType(Action(Of Object))})
                ' The dynamic method's parameters and return type mirror the factory delegate
                ' type, which CreateDelegate requires.
                Dim dyn As New DynamicMethod("", GetType(CallbackPropertyDescriptor), New Type() {GetType(String), GetType(Func(Of Object, Object)), GetType(Action(Of Object, Object)), GetType(Action(Of Object))})
                Dim gen As ILGenerator = dyn.GetILGenerator(256)

                ' The four arguments are pushed in constructor order, Newobj builds the instance
                ' from them and Ret returns it, so later calls run compiled code instead of a
                ' reflective Invoke.
                gen.Emit(OpCodes.Ldarg_0)
                gen.Emit(OpCodes.Ldarg_1)
                gen.Emit(OpCodes.Ldarg_2)
                gen.Emit(OpCodes.Ldarg_3)
                gen.Emit(OpCodes.Newobj, ctor)
                gen.Emit(OpCodes.Ret)
                f = CType(dyn.CreateDelegate(GetType(Func(Of String, Func(Of Object, Object), Action(Of Object, Object), Action(Of Object), CallbackPropertyDescriptor))), Func(Of String, Func(Of Object, Object), Action(Of Object, Object), Action(Of Object), CallbackPropertyDescriptor))
                ' Caching the delegate means code is emitted only once per owner and property type
                ' pair.
                cache.Add(propertyType, f)
            End If

            Return f.Invoke(name, getter, setter, resetter)
        End Function

    End Class

    ''' <summary>
    ''' The type arguments feed only ComponentType and PropertyType; the callbacks receive and
    ''' return Object, and no cast to TOwner or TProperty is made.
    ''' </summary>
    Public Class CallbackPropertyDescriptor(Of TOwner, TProperty)
        Inherits CallbackPropertyDescriptor

        Public Sub New(ByVal name As String, getter As Func(Of Object, Object), Optional ByVal setter As Action(Of Object, Object) = Nothing, Optional resetter As Action(Of Object) = Nothing)
            MyBase.New(name)
            _getter = getter
            _setter = setter
            _resetter = resetter
        End Sub

        Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
            ' Resetting is offered for every component as soon as a resetter was supplied.
            Return Not _resetter Is Nothing
        End Function

        Public Overrides ReadOnly Property ComponentType() As Type
            Get
                Return GetType(TOwner)
            End Get
        End Property

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return _getter(component)
        End Function

        ''' <summary>
        ''' Without a setter the property reports read-only, and SetValue then does nothing.
        ''' </summary>
        Public Overrides ReadOnly Property IsReadOnly() As Boolean
            Get
                Return _setter Is Nothing
            End Get
        End Property

        Public Overrides ReadOnly Property PropertyType() As Type
            Get
                Return GetType(TProperty)
            End Get
        End Property

        Public Overrides Sub ResetValue(ByVal component As Object)
            If Not _resetter Is Nothing Then _resetter(component)
        End Sub

        Public Overrides Sub SetValue(ByVal component As Object, ByVal value As Object)
            If Not _setter Is Nothing Then _setter(component, value)
        End Sub

        ''' <summary>
        ''' Always True, so serializers write the value whether or not it differs from any default.
        ''' </summary>
        Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
            Return True
        End Function

        Private _getter As Func(Of Object, Object)
        Private _resetter As Action(Of Object)
        Private _setter As Action(Of Object, Object)

    End Class
End Namespace
