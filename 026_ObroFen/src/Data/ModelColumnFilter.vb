' A filter that pairs a column with either a fixed value or another column. A column value is
' turned by ProcessValue into a function that reads that column from a related row, converting it
' when the column has a converter. The text form is built once in the constructor.
Imports ObroFen.Common

Namespace Data

    Partial Public Class ModelColumnFilter
        Inherits EffectiveValue

        Public Sub New(ByVal column As ModelColumn, ByVal value As Object)
            ' ProcessValue runs before the base constructor, so the base class receives either the
            ' plain value or the row-reading function.
            MyBase.New(ProcessValue(value))
            Me.Column = column
            If TypeOf value Is ModelColumn Then
                _toStringResult = Me.Column.FullName & " = " & DirectCast(value, ModelColumn).FullName
            Else
                ' The quote character is ' for String, # for Date and none otherwise, so a Date
                ' column renders as #value#.
                Dim strValueKind As String = If(column.PropertyType Is GetType(String), "'", If(column.PropertyType Is GetType(Date), "#", ""))
                ' For non-column values, the effective value is read with no row state.
                value = Me.GetValue.Invoke(Nothing)

                ' A null String gives = '' and a null non-String, non-Date gives = Nothing. For a
                ' String column and value Ann the text ends in = 'Ann', and O'Neil is written
                ' 'O''Neil' so the text parses back as a row filter.
                _toStringResult = Me.Column.FullName & " = " & strValueKind & If(value Is Nothing, If(strValueKind = "", "Nothing", ""), If(strValueKind = "'", value.ToString().Replace("'", "''"), value.ToString())) & strValueKind
            End If

        End Sub

        ''' <summary>
        ''' For a column c, the returned function maps a given row to c's row and reads c's root
        ''' column, c0. States that are not rows, and rows that do not map, give Nothing. Any other
        ''' value is returned unchanged.
        ''' </summary>
        Private Shared Function ProcessValue(ByVal value As Object) As Object
            If TypeOf value Is ModelColumn Then
                Dim c As ModelColumn = DirectCast(value, ModelColumn)
                Dim c0 As ModelColumn = c.Root
                If c.Converter Is Nothing Then
                    Return New Func(Of Object, Object)(Function(state)
                                                           If TypeOf state Is ModelRowBase Then
                                                               Dim row As ModelRowBase = DirectCast(state, ModelRowBase).GetRow(c)
                                                               Return If(row Is Nothing, Nothing, row(c0))
                                                           End If
                                                           Return Nothing
                                                       End Function)
                Else
                    Return New Func(Of Object, Object)(Function(state)
                                                           If TypeOf state Is ModelRowBase Then
                                                               Dim row As ModelRowBase = DirectCast(state, ModelRowBase).GetRow(c)
                                                               ' The original state row, not the mapped row, is
                                                               ' passed to Convert as the service provider.
                                                               Return If(row Is Nothing, Nothing, c.Convert(state, row(c0)))
                                                           End If
                                                           Return Nothing
                                                       End Function)
                End If
            End If
            Return value
        End Function

        ''' <summary>
        ''' The text is fixed at construction, so later changes to Column do not appear in it.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return _toStringResult
        End Function

    End Class

End Namespace
