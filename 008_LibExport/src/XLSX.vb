' Builds an Excel workbook from a listing DataSet. Column definitions in the LISTST01 table of a
' nested definition DataSet set each column's sheet position, caption, width and visibility, and
' the LISTING table supplies the cell values. CreateSpreadSheetFromListDS writes one typed cell
' per column and data row, then sends each cell through SetCellStyle once per row rule and once
' per field rule. SetCellStyle resolves the rule's source column and asks Evaluate whether the
' rule matches. The shared zebra flag is cleared at the start of each export, raised by Evaluate
' when it meets a zebra rule, and read at the end to choose the table theme.
Imports System.Text.RegularExpressions
Imports ClosedXML.Excel
Imports PatConstants
Imports ObroFen.Common

Public Class XLSX
    Inherits ExportBase

    ''' <summary>
    ''' Shared between calls; only Evaluate sets it to True, and CreateSpreadSheetFromListDS resets
    ''' it before building each sheet.
    ''' </summary>
    Public Shared zebra As Boolean = False

    ''' <summary>
    ''' All three strings are lowercased first, so every test ignores case. The range operators
    ''' compare text, not numbers: "9" is more than "10".
    ''' </summary>
    Private Shared Function Evaluate(ByVal rowNum As Integer, ByVal Op As Integer, ByVal Source As String, ByVal Value1 As String, ByVal Value2 As String) As Boolean
        If Source IsNot Nothing Then Source = Source.ToLower
        If Value1 IsNot Nothing Then Value1 = Value1.ToLower
        If Value2 IsNot Nothing Then Value2 = Value2.ToLower

        If Op = ParamOp.CONTAINS Then Return Source.Contains(Value1)
        If Op = ParamOp.EQUAL Then Return Source = Value1
        If Op = ParamOp.STARTS_WITH Then Return Source.StartsWith(Value1)
        If Op = ParamOp.ENDS_WITH Then Return Source.EndsWith(Value1)

        ' Both bounds are inclusive.
        If Op = ParamOp.BETWEEN Then Return Source >= Value1 And Source <= Value2
        If Op = ParamOp.MORE_THAN Then Return (Source > Value1)

        If Op = ParamOp.LESS_THAN Then Return (Source < Value1)
        ' Zebra operators only raise the shared flag and then fall through to False, so they never
        ' style a cell themselves.
        If Op = ParamOp.ZEBRA Then zebra = True
        If Op = ParamOp.ZEBRA_2 Then zebra = True
        Return False
    End Function

    ''' <summary>
    ''' Source either names a listing column or is a placeholder such as "{3}". For "{3}", the outer
    ''' characters are stripped to give "3", and row 3 of LISTST01 supplies its CAPTION as the
    ''' column name, with "3" as the fallback.
    ''' </summary>
    Private Shared Sub SetCellStyle(ByRef cell As IXLCell, column As Integer, listingRow As Integer, colorDef As ListColorDef, listing As DataTable, listST01 As DataTable)
        If colorDef.Source Is Nothing Then Exit Sub
        If Regex.IsMatch(colorDef.Source, "{\d+}") Then
            Dim s As String = colorDef.Source
            s = s.Substring(1, s.Length - 2)
            Dim i As Integer = Convert.ToInt32(s)
            colorDef.Source = GetCellValue(Of String)(listST01(i), "CAPTION", s)
        End If
        Dim sourceValue As String
        ' The tested value is read from the current listing row in the resolved column, with empty
        ' text when it is missing.
        sourceValue = GetCellValue(Of String)(listing.Rows(listingRow), colorDef.Source, "")

        ' Styles are applied in call order, so a later matching rule overwrites colours set by an
        ' earlier one; colours are HTML colour strings.
        If Not Evaluate(listingRow, colorDef.Op, sourceValue, colorDef.Value1, colorDef.Value2) Then Exit Sub
        If colorDef.BackColor IsNot Nothing Then cell.Style.Fill.BackgroundColor = XLColor.FromHtml(colorDef.BackColor)
        If colorDef.ForeColor IsNot Nothing Then cell.Style.Font.FontColor = XLColor.FromHtml(colorDef.ForeColor)
        If colorDef.Bold Then cell.Style.Font.SetBold()
        If colorDef.Italic Then cell.Style.Font.SetItalic()

    End Sub

    ''' <summary>
    ''' A lastColumnSortedBy of -1 means no sort; any lastOrderSortedBy other than "asc" sorts
    ''' descending.
    ''' </summary>
    Public Shared Sub CreateSpreadSheetFromListDS(listDS As DataSet, fileName As String, Optional ByVal lastColumnSortedBy As Integer = -1, Optional ByVal lastOrderSortedBy As String = "", Optional ByVal isLandscape As Boolean = True)
        ' The ListDef cell holds a nested DataSet with the column and list definitions.
        Dim listDef As DataSet = listDS.Tables("LISTINFO")(0)("ListDef")
        Dim listing As DataTable = listDS.Tables("LISTING")
        Dim listST01 As DataTable = listDef.Tables("LISTST01")

        Dim wb As XLWorkbook = New XLWorkbook()
        Dim sheet As IXLWorksheet = wb.Worksheets.Add("Listing")
        Dim fixedColumnIndex As Integer = -1

        Dim numberOfKeptColumns As Integer = 0
        ' If several rows are marked FIXED, the last one wins; a FIXED mark on row 2 freezes the
        ' first two sheet columns.
        For r As Integer = 0 To listST01.Rows.Count - 1
            If GetCellValue(Of Integer)(listST01.Rows(r), "FIXED", 0) > 0 Then
                fixedColumnIndex = r
            End If
        Next

        If fixedColumnIndex > -1 Then sheet.SheetView.FreezeColumns(fixedColumnIndex)

        zebra = False

        Dim rowCellColorDef As ListColorDef() = ListColorDef.FromString(GetCellValue(Of String)(listDef.Tables("LIST")(0), "ROWCOLORDEF", ""))

        sheet.PageSetup.PagesWide = 1
        If isLandscape Then sheet.PageSetup.PageOrientation = XLPageOrientation.Landscape

        Dim numberOfColumns As Integer = 0
        ' The last two listing columns are never exported. LISTST01 row n describes listing column
        ' n.
        For column As Integer = 0 To listing.Columns.Count - 3
            If listing.Columns(column).ColumnMapping = MappingType.Hidden Then Continue For

            numberOfColumns += 1
            ' VISIBLEINDEX is zero-based, so adding 1 gives the sheet column. Columns without one
            ' get 0 and are not placed, only counted in numberOfKeptColumns.
            Dim columnIndex As Integer = GetCellValue(Of Integer)(listST01.Rows(column), "VISIBLEINDEX", -1) + 1
            Dim show As Boolean = GetCellValue(Of Integer)(listST01.Rows(column), "HIDDEN", 0) = 0
            If columnIndex <= 0 Then
                numberOfKeptColumns += 1
                Continue For
            End If

            ' Binary columns are always hidden and written as empty text.
            If listing.Columns(column).DataType Is GetType(Byte()) Then show = False

            If Not show Then sheet.Columns(CStr(columnIndex)).Hide()

            Dim colorDef As ListColorDef() = ListColorDef.FromString(GetCellValue(Of String)(listST01.Rows(column), "FIELDCOLORDEF", ""))

            sheet.Cell(1, columnIndex).Value = CommonFunctions.NVL(Of String)(listST01.Rows(column), "HEADERCAPTION", listing.Columns(column).ColumnName, DataRowVersion.Default)
            Dim columnWidth As Integer = GetCellValue(Of Integer)(listST01.Rows(column), "COLWIDTH", 150)
            If columnWidth = 0 Then columnWidth = 150
            ' COLWIDTH is divided by 7 to get the sheet width; the default 150 gives about 21.4.
            sheet.Columns(CStr(columnIndex)).Width = columnWidth / 7

            For listingRow As Integer = 0 To listing.Rows.Count - 1
                ' Sheet row 1 holds the headers, so listing row 0 goes to sheet row 2.
                Dim sheetCell As IXLCell = sheet.Cell(listingRow + 2, columnIndex)
                If IsDBNull(listing.Rows(listingRow)(column)) Then
                    sheetCell.Value = ""
                ElseIf listing.Columns(column).DataType Is GetType(DateTime) Then
                    sheetCell.DataType = XLCellValues.DateTime
                    sheetCell.Value = listing.Rows(listingRow)(column)
                ElseIf listing.Columns(column).DataType Is GetType(Decimal) Then
                    sheetCell.DataType = XLCellValues.Number
                    sheetCell.Value = listing.Rows(listingRow)(column)
                ElseIf listing.Columns(column).DataType Is GetType(Byte()) Then
                    sheetCell.DataType = XLCellValues.Text
                    sheetCell.Value = ""
                Else
                    sheetCell.DataType = XLCellValues.Text
                    ' The apostrophe is Excel's text marker; it keeps string values that look like
                    ' numbers or dates as text.
                    sheetCell.Value = "'" & listing.Rows(listingRow)(column).ToString
                    sheetCell.Style.Alignment.SetHorizontal(XLAlignmentHorizontalValues.Left)
                End If

                ' apply row colors
                If rowCellColorDef.Count > 0 Then
                    ' Zebra rules run first so that the other row rules, and then the field rules,
                    ' can override them.
                    For Each definition As ListColorDef In rowCellColorDef
                        If definition.Op = ParamOp.ZEBRA Or definition.Op = ParamOp.ZEBRA_2 Then
                            SetCellStyle(sheetCell, column, listingRow, definition, listing, listST01)
                        End If
                    Next
                    For Each definition As ListColorDef In rowCellColorDef
                        If Not (definition.Op = ParamOp.ZEBRA Or definition.Op = ParamOp.ZEBRA_2) Then
                            SetCellStyle(sheetCell, column, listingRow, definition, listing, listST01)
                        End If
                    Next
                End If

                If colorDef.Count > 0 Then
                    For Each definition As ListColorDef In colorDef
                        SetCellStyle(sheetCell, column, listingRow, definition, listing, listST01)
                    Next
                End If
            Next
        Next

        ' Assumes the placed columns fill positions 1 onward without gaps. For example, 8 exported
        ' columns with 2 unplaced give column 6, "F".
        Dim lastColumnLetter As String = sheet.Cell(1, numberOfColumns - numberOfKeptColumns).Address.ColumnLetter

        ' The data range starts at row 2, so sorting leaves the header in place.
        Dim range = sheet.Range("A2:" & lastColumnLetter & (listing.Rows.Count + 1).ToString)
        range.Style.Alignment.WrapText = True
        If Not lastColumnSortedBy.Equals(-1) Then
            range.Sort(lastColumnSortedBy, If((lastOrderSortedBy = "asc"), XLSortOrder.Ascending, XLSortOrder.Descending), True, False)
        End If

        sheet.Range("A1:" & lastColumnLetter & "1").Style.Font.SetBold()
        ' The table spans the header and data rows; the banded theme is used only if a zebra rule
        ' was evaluated.
        Dim table As IXLTable = sheet.Range("A1:" & lastColumnLetter & (listing.Rows.Count + 1).ToString).CreateTable
        If zebra Then table.Theme = XLTableTheme.TableStyleLight9
        table.Style.Font.FontSize = 10

        ' The file is written only after all styling, sorting and table setup are done.
        wb.SaveAs(fileName)

    End Sub

End Class
