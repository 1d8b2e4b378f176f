Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Data.Linq.Mapping
Imports MELVANIA.Collections
Imports MELVANIA.Core

''' <summary>
''' represents a bindable nullable value
''' </summary>
<DebuggerDisplay("Value={Value}, HasValue={HasValue}")>
Public Class NullableValue(Of T As {Structure, IComparable(Of T)})
    Inherits BindableBase
    Implements IComparable(Of NullableValue(Of T))

#Region " Fields "

    ''' <summary>Holds the Value</summary>
    Private _value As Nullable(Of T)

#End Region

#Region " Constructors "

    Protected Sub New()
    End Sub

    Protected Sub New(ByVal value As T)
        Me.Value = New Nullable(Of T)(value)
    End Sub

    ''' <summary>explicit Conversion from <see cref="T"/> to <see cref="NullableValue(Of T)"/></summary>
    ''' <param name="value">The instance of T</param>
    ''' <returns>The constructed TValue instance</returns>
    Public Shared Narrowing Operator CType(value As T) As NullableValue(Of T)
        ' Uses the protected value constructor, so HasValue is True for the result.
        Return New NullableValue(Of T)(value)
    End Operator

    Public Shared Widening Operator CType(value As NullableValue(Of T)) As String
        ' Goes through ToString, so an instance without a value gives an empty string; a
        ' Nothing instance throws NullReferenceException.
        Return value.ToString
    End Operator

#End Region

#Region " Properties "

    ''' <summary>
    ''' Gets the Value
    ''' </summary>
    ''' <returns>The Value</returns>
    ''' <remarks></remarks>
    <Column(Name:="VALUEDB")>
    Public Overridable Property Value() As Nullable(Of T)
        Get
            Return _value
        End Get
        Set(ByVal newValue As Nullable(Of T))
            ' HasValue is only recomputed when SetProperty reports that the value changed.
            If SetProperty(_value, newValue, "Value") Then
                SetHasValue(DetermineHasValue(newValue))
            End If
        End Set
    End Property

    ''' <summary>Holds the HasValue property</summary>
    Private _HasValue As Boolean

    Public ReadOnly Property HasValue() As Boolean
        Get
            Return _HasValue
        End Get
    End Property

    ''' <summary>
    ''' Overridable so derived types can react when HasValue changes.
    ''' </summary>
    Protected Overridable Sub SetHasValue(ByVal value As Boolean)
        SetProperty(_HasValue, value, "HasValue")
    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' By default HasValue mirrors the nullable's own HasValue; an override may treat further
    ''' values as empty.
    ''' </summary>
    Protected Overridable Function DetermineHasValue(ByVal value As Nullable(Of T)) As Boolean
        Return value.HasValue AndAlso value.HasValue
    End Function

    Public Overrides Function ToString() As String
        If Not Me.HasValue Then
            Return String.Empty
        End If
        ' Convert.ToString uses the current culture, so 1.5 may print as "1,5".
        Return Convert.ToString(Me._value.Value)
    End Function

#End Region

#Region " Implementation of IComparable(Of NullableValue(Of T)) "

    ''' <summary>
    ''' Items with a value sort ahead of items without one, and two empty items compare equal;
    ''' a Nothing other throws.
    ''' </summary>
    Public Function CompareTo(other As NullableValue(Of T)) As Integer Implements IComparable(Of NullableValue(Of T)).CompareTo
        If Not other.HasValue Then
            Return If(Me.HasValue, -1, 0)
        ElseIf Not Me.HasValue Then
            Return 1
        Else
            Return Me._value.Value.CompareTo(other.Value.Value)
        End If
    End Function

#End Region

End Class

''' <summary>
''' represents a bindable nullable value that is a sub item with an index
''' </summary>
<DebuggerDisplay("Value={Value}, HasValue={HasValue}")>
Public Class NullableSubValue(Of T As {Structure, IComparable(Of T)})
    Inherits NullableValue(Of T)
    Implements IComparable(Of NullableSubValue(Of T))
    Implements ISubItem
    Implements IIndex

#Region " Constructors "

    ''' <summary>
    ''' Initializes a new instance of the <see cref="NullableSubValue(Of T)" /> class.
    ''' </summary>
    Protected Sub New()
        MyBase.New()
        ' CreateId is overridable and runs here, before any derived constructor body, so an
        ' override cannot rely on fields set there.
        Me.Id = CreateId()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="NullableSubValue(Of T)" /> class.
    ''' </summary>
    ''' <param name="value">The value.</param>
    Protected Sub New(ByVal value As T)
        ' Calls the parameterless base constructor rather than the value constructor, so Id is
        ' set before Value.
        MyBase.New()
        Me.Id = CreateId()
        Me.Value = New Nullable(Of T)(value)
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="NullableSubValue(Of T)" /> class.
    ''' </summary>
    ''' <param name="id">The Id.</param>
    ''' <param name="value">The value.</param>
    Protected Sub New(ByVal id As String, ByVal value As T)
        MyBase.New()
        ' The given id is used as it is; Nothing or a duplicate id is not checked.
        Me.Id = id
        Me.Value = New Nullable(Of T)(value)
    End Sub

    ''' <summary>
    ''' Defines an explicit conversion of value to <see cref="NullableSubValue(Of T)"/>
    ''' </summary>
    ''' <param name="value">value.</param>
    ''' <returns>The constructed instance.</returns>
    Public Shared Shadows Narrowing Operator CType(value As T) As NullableSubValue(Of T)
        Return New NullableSubValue(Of T)(value)
    End Operator

    ''' <summary>
    ''' Defines an implicit conversion of value to <see cref="System.String"/>
    ''' </summary>
    ''' <param name="value">value.</param>
    ''' <returns>The constructed instance.</returns>
    Public Shared Shadows Widening Operator CType(value As NullableSubValue(Of T)) As String
        ' Reuses the base conversion to String by casting to the base type first, so a
        ' value-less instance also gives an empty string.
        Return CType(value, NullableValue(Of T))
    End Operator

#End Region

#Region " Properties "

#Region "IIndex"

    ''' <summary>Holds the Index property</summary>
    Private _index As Integer

    ''' <summary>
    ''' Get or sets the internal index for this object within a <see cref="IList(Of T)"/>.
    ''' </summary>
    ''' <value>The internal index value.</value>
    Public Overridable Property Index As Integer Implements IIndex.Index
        Get
            Return _index
        End Get
        Set(value As Integer)
            ' Index.SetIndex only calls this setter when the index differs.
            SetProperty(_index, value)
        End Set
    End Property

#End Region

#Region "ISubItem"

    ''' <summary>Holds the Id property</summary>
    Private _id As String

    ''' <summary>
    ''' Gets or sets the identifier.
    ''' </summary>
    ''' <value>The identifier.</value>
    <Column(Name:="PKEY")>
    Public Property Id As String
        Get
            Return _id
        End Get
        Set(value As String)
            ' Id maps to the PKEY column, the key that the sub table and ID rows carry.
            SetProperty(_id, value, "Id")
        End Set
    End Property

    ''' <summary>Holds the ReferenceId property</summary>
    Private _referenceId As String

    ''' <summary>
    ''' The id of the item this sub item is referencing to
    ''' </summary>
    ''' <value>
    ''' The id of the reference.
    ''' </value>
    Public Property ReferenceId As String Implements ISubItem.ReferenceId
        Get
            Return _referenceId
        End Get
        Set(ByVal value As String)
            SetProperty(_referenceId, value)
        End Set
    End Property

#End Region

#End Region

#Region " Methods "

    ''' <summary>
    ''' Creates the id.
    ''' </summary>
    Protected Overridable Function CreateId() As String
        ' Format "N" gives 32 hex digits without dashes, the same form InsertSubTabeRow writes
        ' for new keys.
        Return Guid.NewGuid.ToString("N")
    End Function

#End Region

#Region " Implementation of IComparable(Of NullableSubValue(Of T)) "

    ''' <summary>
    ''' Compares the current instance with another object of the same type.
    ''' </summary>
    ''' <param name="other">An object to compare with this instance.</param>
    ''' <returns>
    ''' A 32-bit signed integer that indicates the relative order of the objects being 
    ''' compared. The return value has the following meanings:
    ''' <list type="table">
    ''' <listheader>
    ''' <term>Value</term>
    ''' <description>Meaning</description>
    ''' </listheader>
    ''' <item>
    ''' <term>Less than zero</term>
    ''' <description>This object precedes the <paramref name="other">other</paramref> in 
    ''' the sort order.</description>
    ''' </item>
    ''' <item>
    ''' <term>Zero</term>
    ''' <description>This current instance occurs in the same position in the sort order as 
    ''' the <paramref name="other">other</paramref>.</description>
    ''' </item>
    ''' <item>
    ''' <term>Greater than zero</term>
    ''' <description>This current instance follows the <paramref name="other">other</paramref> 
    ''' in the sort order.</description>
    ''' </item>
    ''' </list>
    ''' </returns>
    Public Overloads Function CompareTo(other As NullableSubValue(Of T)) As Integer _
        Implements IComparable(Of NullableSubValue(Of T)).CompareTo
        ' Same ordering as the base comparison: valued items sort first, and two empty items
        ' compare equal.
        If Not other.HasValue Then
            Return If(Me.HasValue, -1, 0)
        ElseIf Not Me.HasValue Then
            Return 1
        Else
            Return Me.Value.Value.CompareTo(other.Value.Value)
        End If
    End Function

#End Region

End Class
