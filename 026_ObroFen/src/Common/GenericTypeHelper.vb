' Supplies a cached, type-specific comparer, and a factory for types with a public parameterless
' constructor, by closing small private generic subclasses over a Type known only at run time.
' GetInstance picks the class, interface or structure variant and caches one helper per type.
' CreateFactoryCore closes a generic factory type over its arguments and caches one
' GenericTypeHelperNew per resulting type, storing Nothing when construction fails. Each closed
' subclass builds its comparison once in its shared constructor from one of four sources, tried in
' order: a built-in entry, IComparable(Of T), emitted calls to op_Equality and op_LessThan, or
' Equals plus hash codes. Both caches are guarded by SyncLock on their own dictionary.
Imports ObroFen.Common.CommonFunctions
Imports System.Reflection
Imports System.Collections.Generic
Imports System.Linq
Imports System.Reflection.Emit

Namespace Common
Public MustInherit Class GenericTypeHelper

  ''' <summary>
  ''' Keyed by exact Type, and these entries win over any IComparable lookup. Char arrays compare as
  ''' strings under the current culture, with Nothing first, and pointer-sized integers are widened
  ''' to 64 bits before comparing.
  ''' </summary>
  Private Shared _defaultComparisons As New Dictionary(Of Type, [Delegate]) From {
      {GetType(Byte), New Comparison(Of Byte)(Function(x, y) x.CompareTo(y))},
      {GetType(Byte()), New Comparison(Of Byte())(Function(x, y) CommonFunctions.CompareTo(x, y))},
      {GetType(Char), New Comparison(Of Char)(Function(x, y) x.CompareTo(y))},
      {GetType(Char()), New Comparison(Of Char())(
          Function(x, y) If(x Is Nothing, If(y Is Nothing, 0, -1), If(y Is Nothing, 1, StringComparer.CurrentCulture.Compare(New String(x), New String(y)))))},
      {GetType(Integer), New Comparison(Of Integer)(Function(x, y) x.CompareTo(y))},
      {GetType(IntPtr), New Comparison(Of IntPtr)(Function(x, y) x.ToInt64().CompareTo(y.ToInt64()))},
      {GetType(Long), New Comparison(Of Long)(Function(x, y) x.CompareTo(y))},
      {GetType(Short), New Comparison(Of Short)(Function(x, y) x.CompareTo(y))},
      {GetType(String), New Comparison(Of String)(AddressOf StringComparer.CurrentCulture.Compare)},
      {GetType(UInteger), New Comparison(Of UInteger)(Function(x, y) x.CompareTo(y))},
      {GetType(UIntPtr), New Comparison(Of UIntPtr)(Function(x, y) x.ToUInt64().CompareTo(y.ToUInt64()))},
      {GetType(ULong), New Comparison(Of ULong)(Function(x, y) x.CompareTo(y))},
      {GetType(UShort), New Comparison(Of UShort)(Function(x, y) x.CompareTo(y))}}

  Private Shared _factories As New Dictionary(Of Type, GenericTypeHelper)
  Private Shared _instances As New Dictionary(Of Type, GenericTypeHelper)

  ''' <summary>
  ''' Private, so only the nested classes can derive from GenericTypeHelper, which makes every
  ''' instance one of the variants below.
  ''' </summary>
  Private Sub New()
  End Sub

  Public Shared Function GetInstance(type As Type) As GenericTypeHelper
    Dim helper As GenericTypeHelper = Nothing
    SyncLock _instances
      If Not _instances.TryGetValue(type, helper) Then
        Dim genericHelper As Type
        ' The variant only has to satisfy the generic constraint of the closed type: reference
        ' types get the Class variant, interfaces the unconstrained one, and other types the
        ' Structure one.
        If type.IsClass Then
          genericHelper = GetType(GenericTypeHelperClass(Of String)).GetGenericTypeDefinition
        ElseIf type.IsInterface Then
          genericHelper = GetType(GenericTypeHelperInterface(Of String)).GetGenericTypeDefinition
        Else
          genericHelper = GetType(GenericTypeHelperStructure(Of Integer)).GetGenericTypeDefinition
        End If
        Try
          helper = DirectCast(genericHelper.MakeGenericType(type).GetConstructor(Type.EmptyTypes).Invoke(Nothing), GenericTypeHelper)
        Catch
        End Try
        ' Nothing is cached as well when construction failed, so each type is tried only once and
        ' later calls return the same Nothing.
        _instances(type) = helper
      End If

      Return helper
    End SyncLock
  End Function

  Protected Overridable Function CreateInstance() As Object
    Return Nothing
  End Function

  Public Shared Function CreateFactory(factoryType As Type, ParamArray typeArguments As Type()) As Object
    Dim helper As GenericTypeHelper = CreateFactoryCore(factoryType, typeArguments)
    ' Each call returns a new object from the cached helper. It returns Nothing when the type
    ' cannot be closed or has no public parameterless constructor.
    Return If(helper Is Nothing, Nothing, helper.CreateInstance())
  End Function

  Private Shared Function CreateFactoryCore(factoryType As Type, ParamArray typeArguments As Type()) As GenericTypeHelper
    Dim helper As GenericTypeHelper = Nothing
    SyncLock _factories
      Try
        If (factoryType.IsGenericType AndAlso typeArguments IsNot Nothing AndAlso typeArguments.Length > 0) Then
          ' Example: List(Of Integer) with the argument String is reduced to its definition and
          ' closed as List(Of String). A wrong argument count or a broken constraint throws here
          ' and returns Nothing without caching anything.
          factoryType = If(factoryType.IsGenericTypeDefinition, factoryType, factoryType.GetGenericTypeDefinition()).MakeGenericType(typeArguments)
        End If
      Catch
        Return Nothing
      End Try

      If Not _factories.TryGetValue(factoryType, helper) Then
        Try
          ' Closing GenericTypeHelperNew enforces the New constraint, so a type without a usable
          ' parameterless constructor throws here and a Nothing entry records it.
          ' HasDefaultConstructor reads exactly that entry.
          helper = DirectCast(GetType(GenericTypeHelperNew(Of Object)).GetGenericTypeDefinition().MakeGenericType(factoryType).GetConstructor(Type.EmptyTypes).Invoke(Nothing), GenericTypeHelper)
        Catch
        End Try
        _factories(factoryType) = helper
      End If

      Return helper
    End SyncLock
  End Function

  Public Shared Function GetComparer(Of T)() As System.Collections.Generic.Comparer(Of T)
    ' The cast holds because the nested Comparer(Of T) derives from the framework Comparer(Of T).
    Return CType(GenericTypeHelper.GetInstance(GetType(T)).GetComparer(), System.Collections.Generic.Comparer(Of T))
  End Function

  Public Shared ReadOnly Property HasDefaultConstructor(factoryType As Type, ParamArray typeArguments() As Type) As Boolean
    Get
      Return GenericTypeHelper.CreateFactoryCore(factoryType, typeArguments) IsNot Nothing
    End Get
  End Property

  Public MustOverride Function GetComparer() As System.Collections.IComparer

  Private Class GenericTypeHelperClass(Of TClass As Class)
    Inherits GenericTypeHelperInterface(Of TClass)
  End Class

  Private Class GenericTypeHelperInterface(Of T)
    Inherits GenericTypeHelper
    ''' <summary>
    ''' Runs once per closed T, so the comparison is built a single time and kept in the shared
    ''' _comparer. The class, structure and New variants over the same T inherit this closed base,
    ''' so they all share that comparer.
    ''' </summary>
    Shared Sub New()
      SyncLock GenericTypeHelper._defaultComparisons
        Dim defaultComparison As [Delegate] = Nothing
        If Not GenericTypeHelper._defaultComparisons.TryGetValue(GetType(T), defaultComparison) Then
          ' For value types x is never Nothing, so x.CompareTo(y) decides. When x is Nothing and y
          ' is not, the sign of y.CompareTo(x) is negated: if it gives 1, the result is -1. Two
          ' Nothing values compare as 0.
          If GetType(IComparable(Of T)).IsAssignableFrom(GetType(T)) Then
            defaultComparison = New Comparison(Of T)(
            Function(x, y)
              If Not (x Is Nothing) Then
                Return DirectCast(x, IComparable(Of T)).CompareTo(y)
              End If

              If Not (y Is Nothing) Then
                Return -Math.Sign(DirectCast(y, IComparable(Of T)).CompareTo(x))
              End If

              Return 0
            End Function)
          Else
            Dim args As Type() = {GetType(T), GetType(T)}
            ' Fallback to op_Equality and op_LessThan, each taking two T parameters. If either is
            ' missing, unequal values are ordered by their hash codes.
            Dim eq As MethodInfo = GetType(T).GetMethod("op_Equality", args)
            Dim lt As MethodInfo = GetType(T).GetMethod("op_LessThan", args)
            If eq Is Nothing OrElse lt Is Nothing Then
              defaultComparison = New Comparison(Of T)(
            Function(x, y)
              If Not (x Is Nothing) Then
                If x.Equals(y) Then
                  Return 0
                End If
                ' Nothing sorts before every non-null value here and in the branch below. Unequal
                ' values with equal hash codes compare as 0.
                If y Is Nothing Then
                  Return 1
                End If
                ' Unequal non-null values have no natural order here, so their hash codes decide.
                Return x.GetHashCode().CompareTo(y.GetHashCode())
              ElseIf Not (y Is Nothing) Then
                If y.Equals(x) Then
                  Return 0
                End If
                Return -1
              End If

              Return 0
            End Function)
            Else
              ' The emitted method acts like If x = y Then 0 ElseIf x < y Then -1 Else 1, using
              ' the type's shared operators. Example: for 3 and 5, op_Equality is False and
              ' op_LessThan is True, so the result is -1; for 5 and 3 both are False and the
              ' result is 1.
              Dim dm As New DynamicMethod("Compare", GetType(Integer), args)
              Dim generator As ILGenerator = dm.GetILGenerator(256)
              Dim labelEquals As Label = generator.DefineLabel()
              Dim labelLessThan As Label = generator.DefineLabel()

              dm.DefineParameter(1, ParameterAttributes.In, "x")
              dm.DefineParameter(2, ParameterAttributes.In, "y")

              generator.Emit(OpCodes.Ldarg_0)
              generator.Emit(OpCodes.Ldarg_1)
              generator.Emit(OpCodes.Call, eq)
              generator.Emit(OpCodes.Brtrue_S, labelEquals)

              generator.Emit(OpCodes.Ldarg_0)
              generator.Emit(OpCodes.Ldarg_1)
              generator.Emit(OpCodes.Call, lt)
              generator.Emit(OpCodes.Brtrue_S, labelLessThan)

              generator.Emit(OpCodes.Ldc_I4, 1)
              generator.Emit(OpCodes.Ret)
              generator.MarkLabel(labelEquals)
              generator.Emit(OpCodes.Ldc_I4, 0)
              generator.Emit(OpCodes.Ret)
              generator.MarkLabel(labelLessThan)
              generator.Emit(OpCodes.Ldc_I4, -1)
              generator.Emit(OpCodes.Ret)

              ' The delegate binds because the dynamic method's (T, T) As Integer signature
              ' matches Comparison(Of T).
              defaultComparison = dm.CreateDelegate(GetType(Comparison(Of T)))
            End If
          End If
        End If

        _comparer = New Comparer(Of T)(CType(defaultComparison, Comparison(Of T)))
      End SyncLock
    End Sub

    Public Overrides Function GetComparer() As System.Collections.IComparer
      Return _comparer
    End Function

    Protected Shared _comparer As Comparer(Of T)

  End Class

  Private Class Comparer(Of T)
    Inherits System.Collections.Generic.Comparer(Of T)

    Private ReadOnly _comparison As Comparison(Of T)

    Public Sub New(comparison As Comparison(Of T))
      Me._comparison = comparison
    End Sub

    Public Overrides Function Compare(x As T, y As T) As Integer
      Return _comparison(x, y)
    End Function

  End Class

  Private Class GenericTypeHelperNew(Of TNew As New)
    Inherits GenericTypeHelperInterface(Of TNew)

    Protected Overrides Function CreateInstance() As Object
      ' Runs the public parameterless constructor that the New constraint guarantees, giving a new
      ' object on each call.
      Return Activator.CreateInstance(Of TNew)()
    End Function

  End Class

  ''' <summary>
  ''' The Structure constraint rejects Nullable(Of X), so GetInstance caches Nothing for nullable
  ''' types.
  ''' </summary>
  Private Class GenericTypeHelperStructure(Of TStructure As Structure)
    Inherits GenericTypeHelperInterface(Of TStructure)
  End Class

End Class
End Namespace
