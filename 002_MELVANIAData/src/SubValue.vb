' Adds identity to Value: SubValue(Of T) keeps an index, an id mapped to the PKEY column and a
' reference id, each set through BindableBase's SetProperty. New instances get an id from CreateId
' unless one is passed in. The non-generic SubValue is the String case with the same constructors
' and conversions.
Imports System.Data.Linq.Mapping

<DebuggerDisplay("Value={Value}, HasValue={HasValue}")>
Public Class SubValue(Of T As IComparable(Of T))
  Inherits Value(Of T)
  Implements ISubItem
  Implements IIndex

#Region "Fields"
  Private _index As Integer
  Private _id As String
  Private _referenceId As String
#End Region

#Region "Ctor"
  Protected Sub New()
    ' CreateId is overridable and called from the constructor, so an override runs before any
    ' derived constructor body and must not depend on derived state.
    Id = CreateId()
  End Sub

  Protected Sub New(ByVal value As T)
    Id = CreateId()
    Me.Value = value
  End Sub

  ''' <summary>
  ''' Keeps the caller's id; CreateId is not called.
  ''' </summary>
  Protected Sub New(ByVal id As String, ByVal value As T)
    Me.Id = id
    Me.Value = value
  End Sub

#End Region

#Region "Standard Members"
  ''' <summary>
  ''' Each conversion allocates a new instance with a new id, so converting the same value twice
  ''' yields different ids.
  ''' </summary>
  Public Shared Narrowing Operator CType(ByVal value As T) As SubValue(Of T)
    Return New SubValue(Of T)(value)
  End Operator

  ''' <summary>
  ''' Yields String.Empty when no value is present, through Value's ToString.
  ''' </summary>
  Public Shared Widening Operator CType(ByVal value As SubValue(Of T)) As String
    Return value.ToString
  End Operator
#End Region

#Region "Properties"
  Public Overridable Property Index As Integer Implements IIndex.Index
    Get
      Return _index
    End Get
    Set(ByVal value As Integer)
      SetProperty(_index, value)
    End Set
  End Property

  <Column(Name:="PKEY")>
  Public Property Id As String
    Get
      Return _id
    End Get
    Set(value As String)
      SetProperty(_id, value)
    End Set
  End Property

  Public Property ReferenceId As String Implements ISubItem.ReferenceId
    Get
      Return _referenceId
    End Get
    Set(ByVal value As String)
      SetProperty(_referenceId, value)
    End Set
  End Property
#End Region

#Region "Methods"
  Protected Overridable Function CreateId() As String
    ' Format N gives 32 hex digits without hyphens.
    Return Guid.NewGuid.ToString("N")
  End Function
#End Region
End Class


<DebuggerDisplay("Value={Value}, HasValue={HasValue}")>
Public Class SubValue
  Inherits SubValue(Of String)

#Region "Ctor"
  Protected Sub New()
    MyBase.New()
  End Sub

  Protected Sub New(ByVal value As String)
    MyBase.New(value)
  End Sub

  Protected Sub New(ByVal id As String, ByVal value As String)
    MyBase.New(id, value)
  End Sub
#End Region

#Region "Standard Members"
  Public Shared Narrowing Operator CType(ByVal value As String) As SubValue
    Return New SubValue(value)
  End Operator

  Public Shared Widening Operator CType(ByVal value As SubValue) As String
    Return value.ToString
  End Operator
#End Region

End Class
