' Orders DataRowView items by a list of column names, and also lets a DataRowView be compared
' directly against a plain DataRow. The three public Compare overloads all pass through
' InternalCompare. InternalCompare calls GetDataColumn to find each column on the item's
' underlying table and IndexOf to find the item's position, so both item kinds run through the
' same column loop. The column rules match the DataRow comparer: the first differing column wins,
' and the position is an optional tie-break.
Namespace Common
    Public Class DataRowViewComparer
        Implements IComparer(Of DataRowView)

        Private _columnNames() As String
        Private _dataRowComparer As DataRowComparer
        Private _regardRowIndex As Boolean

        Public Sub New(ByVal ParamArray columnNames() As String)
            _regardRowIndex = False
            _columnNames = columnNames
            _dataRowComparer = New DataRowComparer(columnNames)
        End Sub

        ''' <summary>
        ''' Me.New resets the flag to False, so the assignment has to follow it.
        ''' </summary>
        Public Sub New(ByVal regardRowIndex As Boolean, ByVal ParamArray columnNames() As String)
            Me.New(columnNames)
            _regardRowIndex = regardRowIndex
        End Sub

        Public Function Compare(ByVal x As DataRowView, ByVal y As DataRowView) As Integer Implements IComparer(Of DataRowView).Compare
            Return InternalCompare(x, y)
        End Function

        ''' <summary>
        ''' This overload and the next let a view row and a table row be ordered against each other
        ''' in either argument order.
        ''' </summary>
        Public Function Compare(ByVal x As DataRowView, ByVal y As DataRow) As Integer
            Return InternalCompare(x, y)
        End Function

        Public Function Compare(ByVal x As DataRow, ByVal y As DataRowView) As Integer
            Return InternalCompare(x, y)
        End Function

        ''' <summary>
        ''' Takes Object so that one body serves both DataRow and DataRowView; an item of any other
        ''' type gets no columns and index -1, so it compares equal on every column.
        ''' </summary>
        Private Function InternalCompare(ByVal x As Object, ByVal y As Object) As Integer
            If _columnNames Is Nothing OrElse _columnNames.Length = 0 Then
                If _regardRowIndex AndAlso x IsNot y Then
                    Dim indexX As Integer = IndexOf(x)
                    Dim indexY As Integer = IndexOf(y)
                    If indexX < indexY Then Return -1
                    If indexX > indexY Then Return 1
                End If
                Return 0
            Else
                For i As Integer = 0 To _columnNames.Length - 1
                    Dim columnX As DataColumn = GetDataColumn(x, _columnNames(i))
                    Dim columnY As DataColumn = GetDataColumn(y, _columnNames(i))
                    ' GetDataColumn returns Nothing for an unknown name or an unsupported item
                    ' type, and such a column is skipped.
                    If columnX IsNot Nothing AndAlso columnY IsNot Nothing Then
                        If (columnX.DataType.IsPrimitive OrElse columnX.DataType Is GetType(String) OrElse columnX.DataType Is GetType(DateTime)) AndAlso (columnY.DataType.IsPrimitive OrElse columnY.DataType Is GetType(String) OrElse columnY.DataType Is GetType(DateTime)) Then
                            Dim valueX As Object = CommonFunctions.CommonFunctions.NVL(x, columnX, CommonFunctions.CommonFunctions.GetDefaultInsteadOfDbNull(columnX.DataType, False))
                            Dim valueY As Object = CommonFunctions.CommonFunctions.NVL(y, columnY, CommonFunctions.CommonFunctions.GetDefaultInsteadOfDbNull(columnY.DataType, False))
                            ' Tests run in the same order as in the DataRow comparer: number, then
                            ' date, then text. For example, "100" against 7 compares numerically
                            ' and returns 1.
                            If IsNumeric(valueX) AndAlso IsNumeric(valueY) Then
                                Dim numberX As Double = CDbl(valueX)
                                Dim numberY As Double = CDbl(valueY)
                                If numberX < numberY Then Return -1
                                If numberX > numberY Then Return 1
                            ElseIf IsDate(valueX) AndAlso IsDate(valueY) Then
                                Dim dateResult As Integer = DateTime.Compare(CDate(valueX), CDate(valueY))
                                If dateResult <> 0 Then Return dateResult
                            Else
                                Dim textResult As Integer = String.Compare(CStr(valueX), CStr(valueY))
                                If textResult <> 0 Then Return textResult
                            End If
                        End If
                    End If
                Next
                ' The two item kinds take their positions from different places, so mixing a
                ' DataRow with a DataRowView compares a table index against a view index.
                If _regardRowIndex AndAlso x IsNot y Then
                    Dim indexX As Integer = IndexOf(x)
                    Dim indexY As Integer = IndexOf(y)
                    If indexX < indexY Then Return -1
                    If indexX > indexY Then Return 1
                End If
                Return 0
            End If
        End Function

        ''' <summary>
        ''' For a DataRow the position comes from Table.Rows. For a DataRowView it is the position
        ''' within its DataView through IList.IndexOf, which follows the view's current sort and
        ''' filter. Any other object, or an item that is not found, yields -1.
        ''' </summary>
        Private Function IndexOf(ByVal obj As Object) As Integer
            If TypeOf obj Is DataRow Then
                Return DirectCast(obj, DataRow).Table.Rows.IndexOf(DirectCast(obj, DataRow))
            ElseIf TypeOf obj Is DataRowView Then
                Return CType(DirectCast(obj, DataRowView).DataView, IList).IndexOf(obj)
            Else
                Return -1
            End If
        End Function

        ''' <summary>
        ''' The name is resolved on the view's underlying DataView.Table, so a DataRowView and a
        ''' DataRow from the same table find the same DataColumn.
        ''' </summary>
        Private Function GetDataColumn(ByVal obj As Object, ByVal columnName As String) As DataColumn
            If TypeOf obj Is DataRow Then
                Return DirectCast(obj, DataRow).Table.Columns(columnName)
            ElseIf TypeOf obj Is DataRowView Then
                Return DirectCast(obj, DataRowView).DataView.Table.Columns(columnName)
            Else
                Return Nothing
            End If
        End Function
    End Class
End Namespace
