' Bindable wrapper around one comparable value that also tracks whether a value is present.
' Setting Value goes through BindableBase's SetProperty and recomputes HasValue with the
' overridable DetermineHasValue, but only when SetProperty reports a change. ToString, the String
' conversion and CompareTo all read HasValue, so a missing value prints empty and sorts first. The
' non-generic Value is the String case and returns the string itself from ToString.
Imports System.Data.Linq.Mapping

<DebuggerDisplay("Value={Value}, HasValue={HasValue}")>
Public Class Value(Of T As IComparable(Of T))
  Inherits Core.BindableBase
  Implements IComparable(Of Value(Of T))

#Region "Fields"
  Private _value As T
  Private _HasValue As Boolean
#End Region

#Region "Ctor"
  Protected Sub New()
  End Sub

  Protected Sub New(ByVal value As T)
    Me.Value = value
  End Sub
#End Region

#Region "Standard Members"
  Public Shared Narrowing Operator CType(ByVal value As T) As Value(Of T)
    Return New Value(Of T)(value)
  End Operator

  Public Shared Widening Operator CType(ByVal value As Value(Of T)) As String
    Return value.ToString
  End Operator
#End Region

#Region "Properties"
  <Column(Name:="VALUEDB")>
  Public Overridable Property Value As T
    Get
      Return _value
    End Get
    Set(ByVal value As T)
      ' HasValue changes only when SetProperty returns True; subclasses change what counts as
      ' present by overriding DetermineHasValue.
      If SetProperty(_value, value, NameOf(Me.Value)) Then
        SetHasValue(DetermineHasValue(value))
      End If
    End Set
  End Property

  Public ReadOnly Property HasValue As Boolean
    Get
      Return _HasValue
    End Get
  End Property
#End Region

#Region "Methods"
  Protected Overridable Sub SetHasValue(ByVal value As Boolean)
    SetProperty(_HasValue, value, NameOf(HasValue))
  End Sub

  Protected Overridable Function DetermineHasValue(ByVal value As T) As Boolean
    Return value IsNot Nothing
  End Function

  Public Overrides Function ToString() As String
    If Not (HasValue) Then Return String.Empty
    Return Convert.ToString(_value)
  End Function

  ''' <summary>
  ''' Orders by Value; a missing value (or a missing other) sorts first.
  ''' </summary>
  Public Function CompareTo(ByVal other As Value(Of T)) As Integer Implements IComparable(Of Value(Of T)).CompareTo
    ' Cases: both missing gives 0; only the other missing gives 1; only this one missing gives -1;
    ' otherwise T's CompareTo decides, so 'a' against 'b' gives a negative number.
    If other Is Nothing OrElse Not other.HasValue Then Return If(HasValue, 1, 0)
    If Not HasValue Then Return -1
    Return _value.CompareTo(other.Value)
  End Function
#End Region

End Class

Public Class Value
  Inherits Value(Of String)

#Region "Ctor"
  Protected Sub New()
    MyBase.New()
  End Sub

  Protected Sub New(ByVal value As String)
    ' Calls the parameterless base constructor and then sets Value, which has the same effect as
    ' the base value constructor.
    MyBase.New()

    Me.Value = value
  End Sub
#End Region

#Region "Standard Members"
  Public Shared Narrowing Operator CType(ByVal value As String) As Value
    Return New Value(value)
  End Operator

  Public Shared Widening Operator CType(ByVal value As Value) As String
    Return value.ToString
  End Operator
#End Region

#Region "Methods"
  Public Overrides Function ToString() As String
    If Not (HasValue) Then Return String.Empty
    ' Returns the stored string directly instead of going through Convert.ToString.
    Return Me.Value
  End Function
#End Region

End Class
