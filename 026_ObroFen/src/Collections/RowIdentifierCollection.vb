Imports System.Data
Imports ObroFen.Collections.Generic

Namespace Collections
Public Class RowIdentifierCollection
    Inherits TrieCore(Of Object, String)

    Private Sub New(dt As DataTable)
        MyBase.New(KeyComparer.Instance)
        _dt = dt
        ' ExtendedProperties.Add throws if the key is already present, so this constructor must
        ' only run for a table that has no stored collection.
        dt.ExtendedProperties.Add(csPropertyIdentifier, Me)
    End Sub

    ' Builds a collection bound to the table without storing it on the table.
    Private Sub New(dt As DataTable, comparer As System.Collections.Generic.IEqualityComparer(Of Object))
        MyBase.New(comparer)
        _dt = dt
    End Sub

    Protected Overrides Function CreateInstance(defaultValue As String, capacity? As Integer, comparer As System.Collections.Generic.IEqualityComparer(Of Object)) As TrieCore(Of Object, String)
        Return New RowIdentifierCollection(_dt, KeyComparer.Instance)
    End Function

    ''' <summary>
    ''' Copies the Row Identifier of a picked <paramref name="fromRow">row</paramref> in the <see cref="DataTable">master data table</see> to the Row Identifier of its <paramref name="toRow">projection</paramref> in the <see cref="DataTable"/> generated form a table view.
    ''' </summary>
    ''' <param name="destination">The Row Identiers collection that gets updated</param>
    ''' <param name="fromRow">Thr <see cref="DataRow"/> in the <see cref="DataTable">master data table</see> that represents a picked row.</param>
    ''' <param name="toRow">The projection of the row to pick, that resides in the data table generated from a table view.</param>
    ''' <exception cref="ArgumentNullException">
    ''' One of the arguments is null.
    ''' </exception>
    ''' <exception cref="ArgumentException">
    ''' Both arguments must point to the same <b>DataTable</b>.
    ''' </exception>
    Public Sub CopyTo(destination As RowIdentifierCollection, fromRow As DataRow, toRow As DataRow)
        ' A row with no entry leaves the destination untouched.
        Dim index As Integer = Me.TryIndexOfCore(-1, fromRow)
        If index <= -1 Then
            Return
        End If

        ' Only the row entry and its direct children (column entries) are copied, walking the
        ' sibling chain. Each child reuses its stored key and hash code in the destination.
        Dim current As Integer = Me._entries(index).FirstChildEntryIndex
        Dim destIndex As Integer = destination.IndexOfCore(-1, toRow)
        destination._entries(destIndex).Value = Me._entries(index).Value

        While current > -1
            Dim destSubIndex As Integer = destination.IndexOfCore(destIndex, Me._entries(current).Key, Me._entries(current).HashCode)
            destination._entries(destSubIndex).Value = Me._entries(current).Value
            current = Me._entries(current).NextSiblingEntryIndex
        End While

    End Sub

    Public Shared Function GetOrCreateInstance(dt As DataTable) As RowIdentifierCollection
        If dt Is Nothing Then
            Return Nothing
        End If
        ' The collection is kept on the table itself, so each DataTable holds at most one
        ' instance. A null table gives Nothing.
        Return DirectCast((If(dt.ExtendedProperties(csPropertyIdentifier), New RowIdentifierCollection(dt))), RowIdentifierCollection)
    End Function

    Private Const csPropertyIdentifier As String = "123ed48494a1c4225ae7972baee85054"

    Private ReadOnly _dt As DataTable

    Default Public Overloads Property RowIdentifier(row As DataRow) As String
        Get
            Dim index As Integer = Me.TryIndexOfCore(-1, row)
            If index >= 0 Then
                Return Me._entries(index).Value
            End If
            Return Nothing
        End Get
        Set
            Dim rowIndex As Integer = Me.IndexOfCore(-1, row)
            Me._entries(rowIndex).Value = Value
        End Set
    End Property

    Default Public Overloads Property RowIdentifier(row As DataRow, columnName As String) As String
        Get
            Dim rowIndex As Integer = Me.TryIndexOfCore(-1, row)
            If rowIndex < 0 Then
                Return Nothing
            End If
            ' A null or empty column name, or a column with no entry, falls back to the row-level
            ' identifier.
            Dim colIndex As Integer = If(String.IsNullOrEmpty(columnName), -1, Me.TryIndexOfCore(rowIndex, columnName))
            Return Me._entries(If(colIndex < 0, rowIndex, colIndex)).Value
        End Get
        Set
            Dim rowIndex As Integer = Me.IndexOfCore(-1, row)
            ' With a null or empty column name, the setter writes the row-level identifier.
            Dim colIndex As Integer = If(String.IsNullOrEmpty(columnName), rowIndex, Me.IndexOfCore(rowIndex, columnName))
            Me._entries(colIndex).Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Strings match ordinal and case-insensitively, so "Name" and "NAME" address the same column
    ''' entry. Any other key matches only by reference.
    ''' </summary>
    Private Class KeyComparer
        Implements IEqualityComparer(Of Object)

        Public Shared ReadOnly Instance As KeyComparer = New KeyComparer()
        Private Shared ReadOnly _stringComparer As IEqualityComparer(Of String) = StringComparer.OrdinalIgnoreCase

        Private Sub New()
        End Sub

        Public Overloads Function GetHashCode(obj As Object) As Integer Implements IEqualityComparer(Of Object).GetHashCode
            If (obj Is Nothing) Then
                ' Null keys share one fixed hash code.
                Return 371857150
            End If

            Dim str As String = TryCast(obj, String)
            If (str IsNot Nothing) Then
                Return _stringComparer.GetHashCode(str)
            End If

            Return obj.GetHashCode()
        End Function

        Private Function EqualsCore(x As Object, y As Object) As Boolean Implements IEqualityComparer(Of Object).Equals
            Dim strX As String = TryCast(x, String)
            If strX IsNot Nothing Then
                Dim strY As String = TryCast(y, String)
                ' A string key never matches a non-string key or Nothing.
                Return (y Is Nothing OrElse strY IsNot Nothing) AndAlso _stringComparer.Equals(strX, strY)
            End If

            Return x Is y
        End Function

    End Class

End Class
End Namespace
