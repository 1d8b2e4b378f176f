Imports System.Drawing
Imports System.IO
Imports ClosedXML.Excel
Imports LibExport
Imports Xunit

Public Class XLSXTests

    Private Shared Function ColorDefXml(ParamArray rules As Object()()) As String
        Dim table As New PatConstants.TableDefs.LISTCOLORDEFDataTable
        For Each rule In rules
            Dim row = table.NewLISTCOLORDEFRow
            row.SOURCE = CStr(rule(0))
            row.OPERAND = CInt(rule(1))
            If rule(2) IsNot Nothing Then row.VALUE1 = CStr(rule(2))
            If rule(3) IsNot Nothing Then row.BACKCOLOR = CStr(rule(3))
            row.BOLD = CBool(rule(4))
            table.Rows.Add(row)
        Next
        Using sw As New StringWriter
            table.WriteXml(sw)
            Return sw.ToString
        End Using
    End Function

    Private Shared Function ListDS() As DataSet
        Dim def As New DataSet
        Dim st01 = def.Tables.Add("LISTST01")
        For Each c In {"CAPTION", "HEADERCAPTION", "FIELDCOLORDEF"}
            st01.Columns.Add(c, GetType(String))
        Next
        For Each c In {"VISIBLEINDEX", "HIDDEN", "COLWIDTH", "FIXED"}
            st01.Columns.Add(c, GetType(Integer))
        Next
        ' AMOUNT is red where its text is above "5"; the row rule bolds rows whose NAME contains "mi".
        st01.Rows.Add("NAME", "Name", Nothing, 0, 0, 140, 0)
        st01.Rows.Add("AMOUNT", Nothing, ColorDefXml({"AMOUNT", CInt(ParamOp.MORE_THAN), "5", Color.Red.ToArgb.ToString, False}), 1, 0, 0, 1)
        st01.Rows.Add("DUE", "Due", Nothing, 2, 0, 70, 0)
        st01.Rows.Add("PKEY", Nothing, Nothing, DBNull.Value, 0, 0, 0)
        st01.Rows.Add("ROWSTATE", Nothing, Nothing, DBNull.Value, 0, 0, 0)
        def.Tables.Add("LIST").Columns.Add("ROWCOLORDEF", GetType(String))
        def.Tables("LIST").Rows.Add(ColorDefXml({"{0}", CInt(ParamOp.CONTAINS), "mi", Nothing, True},
                                                {"", CInt(ParamOp.ZEBRA), Nothing, "Silver", False}))

        Dim ds As New DataSet
        Dim info = ds.Tables.Add("LISTINFO")
        info.Columns.Add("ListDef", GetType(Object))
        info.Rows.Add(def)
        Dim listing = ds.Tables.Add("LISTING")
        listing.Columns.Add("NAME", GetType(String))
        listing.Columns.Add("AMOUNT", GetType(Decimal))
        listing.Columns.Add("DUE", GetType(DateTime))
        listing.Columns.Add("PKEY", GetType(String))
        listing.Columns.Add("ROWSTATE", GetType(String))
        listing.Rows.Add("Smith", 7D, New DateTime(2024, 3, 1), "k1", "")
        listing.Rows.Add("Adams", 3D, DBNull.Value, "k2", "")
        listing.Rows.Add("Baker", 10D, DBNull.Value, "k4", "")
        listing.Rows.Add("Miller", 9D, New DateTime(2023, 1, 5), "k3", "")
        Return ds
    End Function

    <Fact>
    Public Sub CreateSpreadSheetFromListDS_WritesSortedSheetWithColourRules()
        Dim xlsxPath = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".xlsx")
        Try
            XLSX.CreateSpreadSheetFromListDS(ListDS(), xlsxPath, 1, "asc")

            Using wb As New XLWorkbook(xlsxPath)
                Dim sheet = wb.Worksheet("Listing")
                Assert.Equal("Name", sheet.Cell(1, 1).GetString)
                ' No HEADERCAPTION: the listing column name.
                Assert.Equal("AMOUNT", sheet.Cell(1, 2).GetString)
                Assert.Equal("Due", sheet.Cell(1, 3).GetString)
                ' The trailing two listing columns are not written.
                Assert.True(sheet.Cell(1, 4).IsEmpty)
                Assert.True(sheet.Cell(1, 1).Style.Font.Bold)
                ' FIXED on row 1 freezes one column; widths are COLWIDTH / 7 (0 counts as 150).
                Assert.Equal(1, sheet.SheetView.SplitColumn)
                Assert.Equal(20.0, sheet.Column(1).Width, 1)
                Assert.Equal(150 / 7, sheet.Column(2).Width, 1)

                ' Data rows sorted by the first column, ascending; the caption row stays on top.
                Dim names = Enumerable.Range(2, 4).Select(Function(r) sheet.Cell(r, 1).GetString.TrimStart("'"c)).ToArray
                Assert.Equal({"Adams", "Baker", "Miller", "Smith"}, names)
                Assert.Equal(XLDataType.Number, sheet.Cell(2, 2).DataType)
                Assert.Equal(New DateTime(2023, 1, 5), sheet.Cell(4, 3).GetDateTime)
                Assert.Equal("", sheet.Cell(2, 3).GetString)

                ' Field rule: AMOUNT above "5" is red. The test compares text, so 10 is not.
                Dim red = Color.Red.ToArgb
                Assert.Equal(red, sheet.Cell(4, 2).Style.Fill.BackgroundColor.Color.ToArgb)
                Assert.Equal(red, sheet.Cell(5, 2).Style.Fill.BackgroundColor.Color.ToArgb)
                Assert.NotEqual(red, sheet.Cell(2, 2).Style.Fill.BackgroundColor.Color.ToArgb)
                Assert.NotEqual(red, sheet.Cell(3, 2).Style.Fill.BackgroundColor.Color.ToArgb)

                ' Row rule on {0} (caption NAME) bolds every cell of Smith and Miller only.
                Assert.True(sheet.Cell(4, 3).Style.Font.Bold)
                Assert.True(sheet.Cell(5, 1).Style.Font.Bold)
                Assert.False(sheet.Cell(2, 1).Style.Font.Bold)
                Assert.False(sheet.Cell(3, 2).Style.Font.Bold)

                ' The zebra rule picks the banded table theme.
                Dim table = sheet.Tables.Single
                Assert.Equal(XLTableTheme.TableStyleLight9.Name, table.Theme.Name)
                Assert.Equal("A1:C5", table.RangeAddress.ToStringRelative())
            End Using
        Finally
            If File.Exists(xlsxPath) Then File.Delete(xlsxPath)
        End Try
    End Sub

End Class
