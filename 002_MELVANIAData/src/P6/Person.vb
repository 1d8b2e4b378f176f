' Defines Person, an IDocument whose id, description and record type setters go through
' SetProperty, and PersonFactory, which builds Person objects from DataTable rows. The factory
' resolves the id, value and Type columns once per table and reads rows through them;
' CreatePersons keeps every row, while the table overload of CreatePerson takes only the first.
Imports System.ComponentModel.DataAnnotations
Imports MELVANIA.Data.P6
Imports System.Data.Linq.Mapping

Namespace P6
Public Class Person
    Inherits MELVANIA.Core.BindableBase
    Implements IDocument

    Private _id As String
    Private _description As String
    Private _type As String

    Public Property Source As String Implements IDocument.Source
    ''' <summary>
    ''' Context has no setter; the constructor fixes it to P6.ADRS through its backing field.
    ''' </summary>
    Public ReadOnly Property Context As String Implements IDocument.Context

    Public Property Id As String Implements IDocument.Id
        Get
            Return _id
        End Get
        Set(value As String)
            Me.SetProperty(_id, value, "Id")
        End Set
    End Property

    ''' <summary>
    ''' The Column attributes map Description to KRZNAME and Type below to SATZTYP.
    ''' </summary>
    <Column(Name:="KRZNAME")>
    Public Overloads Property Description As String Implements IDocument.Description
        Get
            Return _description
        End Get
        Set(value As String)
            Me.SetProperty(_description, value, "Description")
        End Set
    End Property

    <Column(Name:="SATZTYP")>
    Public Overloads Property Type As String
        Get
            Return _type
        End Get
        Set(value As String)
            Me.SetProperty(_type, value, "Type")
        End Set
    End Property

    Public Sub New()
        _Context = "P6.ADRS"
    End Sub

    Public Sub New(id As String, description As String)
        Me.New()
        ' Fields are set directly here, bypassing the SetProperty calls in the setters.
        _id = id
        _description = description
    End Sub

End Class

Public NotInheritable Class PersonFactory

    Public Sub New()
        MyBase.New()
    End Sub

    Public Shared Function CreatePersons(ByVal dataTable As System.Data.DataTable) As IEnumerable(Of Person)

        Dim result As New Queue(Of Person)
        ' A Nothing table yields an empty queue instead of an exception.
        If dataTable Is Nothing Then
            Return result
        End If

        ' Columns are looked up once, outside the loop, and reused for every row; the queue keeps
        ' row order.
        Dim idColumn = dataTable.GetIdColumnByColumnFunction()
        Dim valueColumn = dataTable.GetValueColumnByColumnFunction()
        Dim typeColumn = dataTable.GetColumnByColumnFunction("Type")
        For Each currentRow As System.Data.DataRow In dataTable.Rows
            result.Enqueue(CreatePerson(currentRow, idColumn, valueColumn, typeColumn))
        Next

        Return result

    End Function

    Public Shared Function CreatePerson(ByVal dataTable As System.Data.DataTable) As Person
        ArgumentValidation.ThrowIfNull(dataTable, "dataTable")

        Dim idColumn = dataTable.GetIdColumnByColumnFunction()
        Dim valueColumn = dataTable.GetValueColumnByColumnFunction()
        Dim typeColumn = dataTable.GetColumnByColumnFunction("Type")
        ' Columns are resolved before the row check, and only row 0 is used: a table with three
        ' rows still gives one Person.
        If dataTable.Rows.Count < 1 Then
            Throw New InvalidOperationException("DataTable must contain at least one row.")
        End If

        Return CreatePerson(dataTable.Rows(0), idColumn, valueColumn, typeColumn)

    End Function

    Public Shared Function CreatePerson(ByVal dataRow As System.Data.DataRow,
                                        ByVal idColumn As System.Data.DataColumn,
                                        ByVal valueColumn As System.Data.DataColumn,
                                        ByVal typeColumn As System.Data.DataColumn) As Person

        ' Id is read with GetStringValue, while Description and Type use TryGetStringValue.
        Return New Person With {.Id = dataRow.GetStringValue(idColumn),
                                .Description = dataRow.TryGetStringValue(valueColumn),
                                .Type = dataRow.TryGetStringValue(typeColumn)}
    End Function

End Class
End Namespace
