' Holds a comment's due date as a nullable date sub-value mapped to table KOMMDATTERBER. It
' converts from Date and to String, and Copy keeps its Id and reference id.
Imports System.Data.Linq.Mapping
Imports System.Runtime.CompilerServices
Imports MELVANIA.Data.Configurations
Imports MELVANIA.Data.Digitize
Imports MELVANIA.Data.Mapping
Imports MELVANIA.Data.Swift

Namespace P6.DOVE.Comments
<Table(Name:="KOMMDATTERBER")>
Public Class DueDateValue
    Inherits NullableSubValue(Of Date)
    Implements ICopyable(Of DueDateValue)

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(value As Date)
        MyBase.New(value)
    End Sub

    ''' <summary>
    ''' VB's CType from String to Date throws InvalidCastException for text that cannot be read as a
    ''' date.
    ''' </summary>
    Private Sub New(id As String, value As String)
        MyBase.New(id, CType(value, Date))
    End Sub

    Public Shared Narrowing Operator CType(value As Date) As DueDateValue
        Return New DueDateValue(value)
    End Operator

    Public Shared Widening Operator CType(item As DueDateValue) As String
        Return item.ToString()
    End Operator

    ''' <summary>
    ''' Overridden only to carry the DataFormat attribute; get and set pass straight through to the
    ''' base property.
    ''' </summary>
    <DataFormat("yyyMMdd")>
    Public Overrides Property Value As Date?
        Get
            Return MyBase.Value
        End Get
        Set(value As Date?)
            MyBase.Value = value
        End Set
    End Property

    Public Function Copy() As DueDateValue Implements ICopyable(Of DueDateValue).Copy
        Dim result As DueDateValue
        If HasValue Then
            ' The Id is set in the object initializer after construction, because the public
            ' constructor takes only the date.
            result = New DueDateValue(Me.Value.Value) With {.Id = Me.Id}
        Else
            result = New DueDateValue With {.Id = Me.Id}
        End If

        result.ReferenceId = Me.ReferenceId

        Return result
    End Function

End Class
End Namespace
