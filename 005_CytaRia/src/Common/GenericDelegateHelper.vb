Imports System.Reflection

Namespace Common
''' <summary>
''' Helper class for using delegates in generic classes without type checking.
''' </summary>
''' <remarks>These codes will allow you to create a delegates based
''' on type parameter <c>T</c> without the generic type constraint. You can pass a delegate with parameter of type <c>Object</c>
''' to a method accepting delegate with a parameter of type inherited from <c>Object</c>.</remarks>
Public Class GenericDelegateHelper

    ' Helper class containing static methods
    Private Sub New()
    End Sub

    ''' <summary>Casts an Action delegate with type parameter assignable from <c>TArg</c> to Action delegate with type parameter <c>TArg</c>.</summary>
    Public Shared Function [TryCast](Of TArg)(delegateType As Type, action As Action(Of TArg), ByRef result As Object) As Boolean
        ' Returns False with result Nothing unless delegateType is Action(Of X) where X is TArg or
        ' derives from it; the delegate stored in result then has the type delegateType.
        Return GenericActionHelper(Of TArg).[TryCast](delegateType, action, result)
    End Function

    ''' <summary>Casts a Func delegate with type parameter assignable from <c>TArg</c> to Func delegate with type parameter <c>TArg</c>.</summary>
    Public Shared Function [TryCast](Of TArg, TResult)(delegateType As Type, method As Func(Of TArg, TResult), ByRef result As Object) As Boolean
        ' Returns False with result Nothing unless delegateType is Func(Of X, TResult) where X is
        ' TArg or derives from it.
        Return GenericActionHelper(Of TArg).[TryCast](Of TResult)(delegateType, method, result)
    End Function

    ''' <summary>
    ''' Helper class for casting function delegates.
    ''' </summary>
    Private MustInherit Class GenericActionHelper(Of TArg)

        ' Generic action type definition
        Private Shared _genericActionTypeDefinition As Type = GetType(Action(Of Object)).GetGenericTypeDefinition()

        ' Generic function type definition
        Private Shared _genericFuncTypeDefinition As Type = GetType(Func(Of Object, Object)).GetGenericTypeDefinition()

        ' Generic helper type definition
        Private Shared _genericTypeDefinition As Type = GetType(GenericTypeHelper(Of TArg)).GetGenericTypeDefinition()

        ' Helper instance cache
        Private Shared _instances As New Dictionary(Of Type, GenericTypeHelper)

        ' Helper class containing static methods
        Private Sub New()
        End Sub

        ''' <summary>Casts an Action delegate with type parameter assignable from <c>TArg</c> to Action delegate with type parameter <c>TArg</c>.</summary>
        Public Shared Function [TryCast](delegateType As Type, method As Action(Of TArg), ByRef result As Object) As Boolean
            ' GetInstance gives Nothing for unsupported delegate types, so result becomes Nothing
            ' and the call returns False instead of throwing.
            result = GenericTypeHelper.GetInstance(delegateType)?.Cast(method)
            If result IsNot Nothing AndAlso result.GetType() IsNot delegateType Then result = Nothing
            Return result IsNot Nothing
        End Function

        ''' <summary>Casts a Func delegate with type parameter assignable from <c>TArg</c> to Func delegate with type parameter <c>TArg</c>.</summary>
        Public Shared Function [TryCast](Of TResult)(delegateType As Type, method As Func(Of TArg, TResult), ByRef result As Object) As Boolean
            result = GenericTypeHelper.GetInstance(delegateType)?.Cast(method)
            If result IsNot Nothing AndAlso result.GetType() IsNot delegateType Then result = Nothing
            Return result IsNot Nothing
        End Function

        ''' <summary>
        ''' Helper class for casting function delegates.
        ''' </summary>
        Private MustInherit Class GenericTypeHelper

            Public MustOverride Function Cast(method As Action(Of TArg)) As Object
            Public MustOverride Function Cast(Of TResult)(method As Func(Of TArg, TResult)) As Object

            Protected Sub New()
            End Sub

            Public Shared Function GetInstance(delegateType As Type) As GenericTypeHelper
                ' The cache is shared by all callers with the same TArg and Dictionary is not
                ' thread-safe, so lookup and insert run under one lock. A delegateType of Nothing
                ' throws at TryGetValue.
                SyncLock _instances
                    Dim helper As GenericTypeHelper = Nothing

                    If Not _instances.TryGetValue(delegateType, helper) Then
                        Dim argumentType As Type = Nothing
                        If delegateType.IsGenericType AndAlso Not delegateType.IsGenericTypeDefinition Then
                            Dim genericDefinition As Type = delegateType.GetGenericTypeDefinition()
                            ' Only Action with one argument and Func with one argument and a
                            ' result match. Func(Of T1, T2, TResult) has another definition and is
                            ' rejected.
                            If genericDefinition Is _genericActionTypeDefinition OrElse genericDefinition Is _genericFuncTypeDefinition Then
                                argumentType = delegateType.GetGenericArguments()(0)
                            End If
                        End If

                        ' For example, with TArg Object and delegateType Action(Of String), String
                        ' derives from Object, so the helper becomes GenericTypeHelper(Of Object,
                        ' String).
                        If argumentType IsNot Nothing AndAlso GetType(TArg).IsAssignableFrom(argumentType) Then
                            ' The nested generic type's definition takes the outer TArg first and
                            ' TInherited second.
                            Dim constructor = _genericTypeDefinition.MakeGenericType(GetType(TArg), argumentType).GetConstructor(Type.EmptyTypes)
                            helper = DirectCast(constructor.Invoke(Nothing), GenericTypeHelper)
                        End If

                        ' Nothing is cached as well, so an unsupported type is examined only once.
                        _instances.Item(delegateType) = helper
                    End If

                    Return helper
                End SyncLock
            End Function
        End Class

        ''' <summary>
        ''' The TInherited As TArg constraint lets the wrapper pass its argument to the TArg
        ''' delegate without a runtime cast.
        ''' </summary>
        Private Class GenericTypeHelper(Of TInherited As TArg)
            Inherits GenericTypeHelper

            Public Overrides Function Cast(method As Action(Of TArg)) As Object
                Return New Action(Of TInherited)(Sub(arg As TInherited) method(arg))
            End Function

            Public Overrides Function Cast(Of TResult)(method As Func(Of TArg, TResult)) As Object
                Return New Func(Of TInherited, TResult)(Function(arg As TInherited) method(arg))
            End Function
        End Class
    End Class
End Class
End Namespace
