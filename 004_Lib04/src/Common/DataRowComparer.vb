' Orders DataRow objects by a list of column names, so it can be handed to anything that sorts
' with an IComparer(Of DataRow). Columns are compared in the given order, and the first column
' whose values differ decides the result. If all columns tie, the optional row-index setting
' breaks the tie by each row's position in its table's Rows collection. Both constructors only
' store settings, so one instance can be reused across many Compare calls.
Namespace Common
    Public Class DataRowComparer
        Implements IComparer(Of DataRow)

        ''' <summary>
        ''' Names are looked up in each row's own table on every call; a constructor call with no
        ''' names leaves a zero-length array here, not Nothing.
        ''' </summary>
        Private _columnNames() As String
        Private _regardRowIndex As Boolean

        Public Sub New(ByVal ParamArray columnNames() As String)
            _regardRowIndex = False
            _columnNames = columnNames
        End Sub

        ''' <summary>
        ''' Chains to the first constructor, which resets the flag to False, so the assignment after
        ''' it has to come second.
        ''' </summary>
        Public Sub New(ByVal regardRowIndex As Boolean, ByVal ParamArray columnNames() As String)
            Me.New(columnNames)
            _regardRowIndex = regardRowIndex
        End Sub

        Public Function Compare(ByVal x As DataRow, ByVal y As DataRow) As Integer Implements IComparer(Of DataRow).Compare
            ' With no columns to compare, every pair is equal unless the row-index tie-break is
            ' switched on.
            If _columnNames Is Nothing OrElse _columnNames.Length = 0 Then
                If _regardRowIndex AndAlso x IsNot y Then
                    Dim indexX As Integer = x.Table.Rows.IndexOf(x)
                    Dim indexY As Integer = y.Table.Rows.IndexOf(y)
                    If indexX < indexY Then Return -1
                    If indexX > indexY Then Return 1
                End If
                Return 0
            Else
                For i As Integer = 0 To _columnNames.Length - 1
                    Dim columnX As DataColumn = x.Table.Columns(_columnNames(i))
                    Dim columnY As DataColumn = y.Table.Columns(_columnNames(i))
                    ' A column missing from either row's table is skipped without error, and the
                    ' next column decides.
                    If columnX IsNot Nothing AndAlso columnY IsNot Nothing Then
                        ' Only primitive, String and DateTime columns take part; Decimal and Guid
                        ' fail IsPrimitive and are skipped as well.
                        If (columnX.DataType.IsPrimitive OrElse columnX.DataType Is GetType(String) OrElse columnX.DataType Is GetType(DateTime)) AndAlso (columnY.DataType.IsPrimitive OrElse columnY.DataType Is GetType(String) OrElse columnY.DataType Is GetType(DateTime)) Then
                            Dim valueX As Object = CommonFunctions.CommonFunctions.NVL(x, columnX, CommonFunctions.CommonFunctions.GetDefaultInsteadOfDbNull(columnX.DataType, False))
                            Dim valueY As Object = CommonFunctions.CommonFunctions.NVL(y, columnY, CommonFunctions.CommonFunctions.GetDefaultInsteadOfDbNull(columnY.DataType, False))
                            ' IsNumeric also accepts numeric text, so "9" against "10" compares as
                            ' 9 < 10 and returns -1 instead of following text order.
                            If IsNumeric(valueX) AndAlso IsNumeric(valueY) Then
                                Dim numberX As Double = CDbl(valueX)
                                Dim numberY As Double = CDbl(valueY)
                                If numberX < numberY Then Return -1
                                If numberX > numberY Then Return 1
                            ElseIf IsDate(valueX) AndAlso IsDate(valueY) Then
                                Dim dateResult As Integer = DateTime.Compare(CDate(valueX), CDate(valueY))
                                If dateResult <> 0 Then Return dateResult
                            Else
                                ' Last resort is a culture-sensitive, case-sensitive text
                                ' comparison of the two values.
                                Dim textResult As Integer = String.Compare(CStr(valueX), CStr(valueY))
                                If textResult <> 0 Then Return textResult
                            End If
                        End If
                    End If
                Next
                ' The reference test keeps a row equal to itself; IndexOf gives -1 for a row not
                ' in its table's collection, which sorts it before all attached rows.
                If _regardRowIndex AndAlso x IsNot y Then
                    Dim indexX As Integer = x.Table.Rows.IndexOf(x)
                    Dim indexY As Integer = y.Table.Rows.IndexOf(y)
                    If indexX < indexY Then Return -1
                    If indexX > indexY Then Return 1
                End If
                Return 0
            End If
        End Function
    End Class
End Namespace
