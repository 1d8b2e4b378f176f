Imports System.Data
Imports Xunit

Public Class ListTests

    Private Shared Function LoadList(rowColorDef As String) As PO7DataClassLibrary.PS.LIST.LISTDocument
        Dim ds As New DataSet("PS.LIST")
        Dim list = ds.Tables.Add("LIST")
        list.Columns.Add("PKEY", GetType(String))
        list.Columns.Add("BEZEICHNUNG", GetType(String))
        list.Columns.Add("ROWCOLORDEF", GetType(String))
        list.Rows.Add("L1", "Offene Akten", rowColorDef)
        ds.AcceptChanges()
        Dim doc As New PO7DataClassLibrary.PS.LIST.LISTDocument()
        doc.Load(ds)
        doc.WaitUntilLoaded()
        Return doc
    End Function

    <Fact>
    Public Sub Load_GivesTypedValuesAndToDataSet()
        Dim doc = LoadList(Nothing)
        Dim row = DirectCast(doc.MainView.MainRow, PO7DataClassLibrary.BaseTypes.PS.LIST.LISTView.LISTRowView)
        Assert.Equal("Offene Akten", row.LIST_BEZEICHNUNG)
        Assert.Equal("Offene Akten", doc.ToDataSet().Tables("LIST").Rows(0)("BEZEICHNUNG"))
    End Sub

    ' ColorDefHelper shows the XML colour rules of a list column as a table and writes edits back as XML.
    <Fact>
    Public Sub ColorDefHelper_RulesToTableAndBack()
        Dim rules As String = "<NewDataSet><LISTCOLORDEF><OPERAND>1</OPERAND><VALUE1>X</VALUE1><BACKCOLOR>Red</BACKCOLOR></LISTCOLORDEF></NewDataSet>"
        Dim doc = LoadList(rules)
        Dim row = DirectCast(doc.MainView.MainRow, ObroFen.Data.ModelRowBase)
        Using helper As New PO7DataClassLibrary.ColorDefHelper(row, "LIST_ROWCOLORDEF")
            Dim table = helper.GetTable()
            Dim rule = DirectCast(Assert.Single(table.Rows), ObroFen.Data.ModelRowBase)
            Assert.Equal("Red", rule.Item("BACKCOLOR"))

            rule.Item("BACKCOLOR") = "Blue"
            Dim written As String = CStr(row("LIST_ROWCOLORDEF"))
            Assert.Contains("<BACKCOLOR>Blue</BACKCOLOR>", written)
            Assert.Matches("<PKEY>[0-9a-f]{32}</PKEY>", written)
        End Using
    End Sub

End Class
