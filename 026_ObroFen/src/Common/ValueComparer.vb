' Supplies cached equality comparers for a value type and a DBNull handling mode. GetInstance
' looks up a trie keyed by type and then by the mode's integer value, creating missing comparers
' by reflection under a lock. The plain comparer treats Nothing as the default of T; the data-set
' variant also treats DBNull that way, and the Double and Single NaN variants treat Nothing and
' DBNull as equal only to NaN. Each comparer swallows conversion errors and returns False.
Namespace Common
  Public MustInherit Class ValueComparer

    Public Shared Function GetInstance(type As Type, handleDBNullAsNothing As Boolean) As ValueComparer
      Return GetInstance(type, If(handleDBNullAsNothing, Enums.enumDBNullSupport.asNothing, Enums.enumDBNullSupport.none))
    End Function

    ''' <summary>
    ''' Lookup and creation share one lock, so each type and mode pair gets one cached comparer.
    ''' Only Double and Single are pre-filled with NaN comparers; for example, Integer with a
    ''' nonzero mode creates a DataSetValueComparer(Of Integer) and stores it in that mode's slot.
    ''' </summary>
    Public Shared Function GetInstance(type As Type, dbNullSupport As Enums.enumDBNullSupport) As ValueComparer
      SyncLock _instances
        Dim valueComparerIndex As Integer = _instances.IndexOf(type)
        Dim dbNullSupportIndex As Integer = _instances.IndexOf(valueComparerIndex, _nullType, CInt(dbNullSupport))
        Dim comparer As ValueComparer = _instances.Value(dbNullSupportIndex)
        If comparer Is Nothing Then
          ' Mode 0 selects the plain comparer; every other mode selects the data-set comparer,
          ' built through its parameterless constructor.
          comparer = DirectCast(If(
                                      CInt(dbNullSupport) = 0,
                                      GetType(DefaultValueComparer(Of )),
                                      GetType(DataSetValueComparer(Of ))).MakeGenericType(type).GetConstructor(New Type() {}).Invoke(New Object() {}),
                                      ValueComparer)
          _instances.Value(dbNullSupportIndex) = comparer
        End If
        Return comparer
      End SyncLock
    End Function

    Public Shared Function GetInstance(Of T)() As IEqualityComparer(Of T)
      Return DirectCast(GetInstance(type:=GetType(T), dbNullSupport:=Enums.enumDBNullSupport.none), IEqualityComparer(Of T))
    End Function

    Public ReadOnly DBNullSupport As Enums.enumDBNullSupport
    Private Shared ReadOnly _nullType As Type = Nothing
    Private Shared ReadOnly _instances As Collections.Generic.Trie(Of Type, ValueComparer) = CreateInstanceTrie()

#Region "Implementation"

    ''' <summary>
    ''' Pre-fills slots 0, 1 and 2 for Double and Single, so their NaN-aware comparers are found by
    ''' lookup and never built by reflection.
    ''' </summary>
    Private Shared Function CreateInstanceTrie() As Collections.Generic.Trie(Of Type, ValueComparer)
      Dim trie As Collections.Generic.Trie(Of Type, ValueComparer) = New Collections.Generic.Trie(Of Type, ValueComparer)
      Dim typeIndex As Integer = trie.IndexOf(GetType(Double))
      Dim dbNullIndex As Integer = trie.IndexOf(typeIndex, _nullType, 0)
      trie.Value(dbNullIndex) = New DefaultValueComparer(Of Double)()
      dbNullIndex = trie.IndexOf(typeIndex, _nullType, 1)
      trie.Value(dbNullIndex) = New DataSetValueComparer(Of Double)()
      dbNullIndex = trie.IndexOf(typeIndex, _nullType, 2)
      trie.Value(dbNullIndex) = New DataSetDoubleNaNComparer()

      typeIndex = trie.IndexOf(GetType(Single))
      dbNullIndex = trie.IndexOf(typeIndex, _nullType, 0)
      trie.Value(dbNullIndex) = New DefaultValueComparer(Of Single)()
      dbNullIndex = trie.IndexOf(typeIndex, _nullType, 1)
      trie.Value(dbNullIndex) = New DataSetValueComparer(Of Single)()
      dbNullIndex = trie.IndexOf(typeIndex, _nullType, 2)
      trie.Value(dbNullIndex) = New DataSetSingleNaNComparer()

      Return trie
    End Function

    Private Class DefaultValueComparer(Of T)
      Inherits ValueComparer
      Implements IEqualityComparer(Of T)

      Public Sub New()
        MyBase.New()
        _comparer = CommonFunctions.GetDefaultComparer(Of T)()
      End Sub

      Protected Sub New(nullSupport As Enums.enumDBNullSupport)
        MyBase.New(nullSupport)
        _comparer = CommonFunctions.GetDefaultComparer(Of T)()
      End Sub

      ''' <summary>
      ''' Nothing stands for the default of T: for Integer, Compare(Nothing, 0) calls the inner
      ''' comparer with 0 and 0 and returns True. A failed cast returns False.
      ''' </summary>
      Public Overrides Function Compare(arg1 As Object, arg2 As Object) As Boolean
        Try
          If arg1 Is Nothing Then
            Return arg2 Is Nothing OrElse _comparer(_emptyValue, CType(arg2, T))
          ElseIf arg2 Is Nothing Then
            Return _comparer(CType(arg1, T), _emptyValue)
          Else
            Return _comparer(CType(arg1, T), CType(arg2, T))
          End If
        Catch ex As Exception
          Return False
        End Try
      End Function

      Public Overloads Function Equals(arg1 As T, arg2 As T) As Boolean Implements IEqualityComparer(Of T).Equals
        Try
          Return _comparer(arg1, arg2)
        Catch ex As Exception
          Return False
        End Try
      End Function

      ''' <summary>
      ''' True when every argument equals the first, so zero or one argument gives True; for
      ''' example, (1, 1, 2) stops at the third and returns False.
      ''' </summary>
      Public Overrides Function Compare(ParamArray args As Object()) As Boolean
        Dim count As Integer = ((If(args Is Nothing, 0, args.Length)) - 1)
        If count > 0 Then
          Dim first As Object = args(0)
          For index As Integer = 1 To count
            If Not Compare(first, args(index)) Then
              Return False
            End If
          Next
        End If
        Return True
      End Function

      ''' <summary>
      ''' Nothing gets a fixed hash so that all Nothing values hash alike.
      ''' </summary>
      Private Overloads Function GetHashCode(obj As T) As Integer Implements IEqualityComparer(Of T).GetHashCode
        If obj Is Nothing Then
          Return _emptyHashCode
        Else
          Return obj.GetHashCode()
        End If
      End Function

      Protected Const _emptyHashCode As Integer = 371857150

      Protected ReadOnly _comparer As Func(Of T, T, Boolean)

      ''' <summary>
      ''' The default of T: Nothing for reference types, zero for numeric types.
      ''' </summary>
      Protected Shared ReadOnly _emptyValue As T = Nothing
    End Class

    Private Class DataSetValueComparer(Of T)
      Inherits DefaultValueComparer(Of T)

      Public Sub New()
        MyBase.New(Enums.enumDBNullSupport.asNothing)
      End Sub

      ''' <summary>
      ''' Nothing and DBNull are interchangeable, and both equal the default of T, so DBNull equals
      ''' 0 for Integer.
      ''' </summary>
      Public Overrides Function Compare(arg1 As Object, arg2 As Object) As Boolean
        Try
          If arg1 Is Nothing OrElse arg1 Is DBNull.Value Then
            Return arg2 Is Nothing OrElse arg2 Is DBNull.Value OrElse (_comparer(_emptyValue, CType(arg2, T)))
          ElseIf arg2 Is Nothing OrElse arg2 Is DBNull.Value Then
            Return _comparer(CType(arg1, T), _emptyValue)
          Else
            Return _comparer(CType(arg1, T), CType(arg2, T))
          End If
        Catch ex As Exception
          Return False
        End Try
      End Function

      ''' <summary>
      ''' Maps Nothing to DBNull.Value for storage.
      ''' </summary>
      Public Overrides Function GetDBValue(arg As Object) As Object
        Return If(arg, DBNull.Value)
      End Function
    End Class


    Private Class DataSetDoubleNaNComparer
      Inherits DefaultValueComparer(Of Double)

      Public Sub New()
        MyBase.New(Enums.enumDBNullSupport.asNaN)
      End Sub

      ''' <summary>
      ''' Nothing and DBNull equal NaN and nothing else: Compare(DBNull.Value, Double.NaN) is True,
      ''' but Compare(DBNull.Value, 0.0) is False, unlike the data-set comparer.
      ''' </summary>
      Public Overrides Function Compare(arg1 As Object, arg2 As Object) As Boolean
        Try
          If arg1 Is Nothing OrElse arg1 Is DBNull.Value Then
            Return arg2 Is Nothing OrElse arg2 Is DBNull.Value OrElse Double.IsNaN(CDbl(arg2))
          ElseIf arg2 Is Nothing OrElse arg2 Is DBNull.Value Then
            Return Double.IsNaN(CDbl(arg1))
          Else
            Return _comparer(CDbl(arg1), CDbl(arg2))
          End If
        Catch ex As Exception
          Return False
        End Try
      End Function

      ''' <summary>
      ''' NaN is written as DBNull, which mirrors Compare.
      ''' </summary>
      Public Overrides Function GetDBValue(arg As Object) As Object
        If arg Is Nothing OrElse arg Is DBNull.Value OrElse Double.IsNaN(CDbl(arg)) Then
          Return DBNull.Value
        Else
          Return arg
        End If
      End Function
    End Class

    Private Class DataSetSingleNaNComparer
      Inherits DefaultValueComparer(Of Single)

      Public Sub New()
        MyBase.New(Enums.enumDBNullSupport.asNaN)
      End Sub

      ''' <summary>
      ''' Same rules as the Double variant, using Single.IsNaN.
      ''' </summary>
      Public Overrides Function Compare(arg1 As Object, arg2 As Object) As Boolean
        Try
          If arg1 Is Nothing OrElse arg1 Is DBNull.Value Then
            Return arg2 Is Nothing OrElse arg2 Is DBNull.Value OrElse Single.IsNaN(CSng(arg2))
          ElseIf arg2 Is Nothing OrElse arg2 Is DBNull.Value Then
            Return Single.IsNaN(CSng(arg1))
          Else
            Return _comparer(CSng(arg1), CSng(arg2))
          End If
        Catch ex As Exception
          Return False
        End Try
      End Function

      Public Overrides Function GetDBValue(arg As Object) As Object
        If arg Is Nothing OrElse arg Is DBNull.Value OrElse Single.IsNaN(CSng(arg)) Then
          Return DBNull.Value
        Else
          Return arg
        End If
      End Function
    End Class
#End Region

    Public MustOverride Function Compare(arg1 As Object, arg2 As Object) As Boolean
    Public MustOverride Function Compare(ParamArray args As Object()) As Boolean

    ''' <summary>
    ''' Private constructors mean only the nested comparer classes can derive from this type.
    ''' </summary>
    Private Sub New()
      Me.DBNullSupport = Enums.enumDBNullSupport.none
    End Sub

    Private Sub New(nullSupport As Enums.enumDBNullSupport)
      Me.DBNullSupport = nullSupport
    End Sub

    Public Overridable Function GetDBValue(arg As Object) As Object
      Return arg
    End Function
  End Class

End Namespace
