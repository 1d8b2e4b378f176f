Imports System.Data
Imports ObroFen.Data
Imports Xunit

Public Class LoadTests

    Friend Shared Function OrderDataSet() As DataSet
        Dim ds As New DataSet("ORDERS")
        Dim order = ds.Tables.Add("ORDER")
        order.Columns.Add("PKEY", GetType(String))
        order.Columns.Add("NAME", GetType(String))
        order.Columns.Add("QTY", GetType(Integer))
        order.PrimaryKey = {order.Columns("PKEY")}
        Dim item = ds.Tables.Add("ITEM")
        item.Columns.Add("PKEY", GetType(String))
        item.Columns.Add("REFPKEY", GetType(String))
        item.Columns.Add("TEXT", GetType(String))
        ds.Relations.Add("ORDER_ITEM", order.Columns("PKEY"), item.Columns("REFPKEY")).Nested = True
        order.Rows.Add("O1", "First", 3)
        item.Rows.Add("I1", "O1", "screw")
        item.Rows.Add("I2", "O1", "nut")
        ds.AcceptChanges()
        Return ds
    End Function

    ''' <summary>An OrderDocument loaded from OrderDataSet.</summary>
    Friend Shared Function LoadedDocument() As OrderDocument
        Dim doc As New OrderDocument()
        doc.Load(OrderDataSet())
        doc.WaitUntilLoaded()
        Return doc
    End Function

    <Fact>
    Public Sub LoadDataSet_FillsMainAndChildTable()
        Dim doc As New OrderDocument()
        doc.Load(OrderDataSet())
        doc.WaitUntilLoaded()
        Dim table = DirectCast(doc.MainTable, OrderTable)
        Assert.Equal(1, table.Rows.Count)
        Dim row = DirectCast(table.Rows(0), ModelRow)
        Assert.Equal("First", row(table.NAMEColumn))
        Assert.Equal(3, row(table.QTYColumn))
        Assert.Equal(2, table.Items.Rows.Count)
        Assert.Equal(ObroFen.Common.enumTriState.True, New ModelView("ORDERS", table).IsLoaded)
    End Sub

    ''' <summary>A GUI view whose default detail views are not created yet.</summary>
    Private Class LateDetailViewsView
        Inherits ModelView
        Public Sub New(table As ModelTable)
            MyBase.New("ORDERS", table)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides Sub CreateDefaultDetailViews()
        End Sub
        Public Sub SetLoadThreadState(value As Global.System.Threading.ThreadState)
            Me(Nothing) = value
        End Sub
        Public Sub WaitForDetailViews(ParamArray relationNames() As String)
            AddDefaultDetailViewsCreatedHandler(relationNames)
            UpdateDefaultDetailViewsCreatedState(True)
        End Sub
    End Class

    ' A state other than an abort is kept while the default detail views are still to come.
    <Fact>
    Public Sub LoadThreadState_RunningIsKeptBeforeDetailViewsAreCreated()
        Dim view As New LateDetailViewsView(LoadedDocument().MainTable)
        view.SetLoadThreadState(Global.System.Threading.ThreadState.Running)
        Assert.Equal(Global.System.Threading.ThreadState.Running, view.LoadThreadState)
        Assert.NotEqual(ObroFen.Common.enumTriState.True, view.DefaultDetailViewsCreatedState)
    End Sub

    ' A view disposed before its table has loaded is no longer called when the load finishes.
    <Fact>
    Public Sub Dispose_BeforeTableLoaded_GetsNoLoadedCallback()
        Dim doc As New OrderDocument()
        Dim view As New ModelView("ORDERS", doc.MainTable)
        Dim loadedCalls As Integer = 0
        AddHandler view.Loaded, Sub(sender, e) loadedCalls += 1
        view.Dispose()
        doc.Load(OrderDataSet())
        doc.WaitUntilLoaded()
        Assert.Equal(0, loadedCalls)
    End Sub

    ' A view disposed while a detail view it waits for is unfinished is no longer called by it.
    <Fact>
    Public Sub Dispose_BeforeDetailViewsCreated_GetsNoCallback()
        Dim doc = LoadedDocument()
        Dim view As New LateDetailViewsView(doc.MainTable)
        Dim detailView = view.Rows(0).DetailViews("ORDER_ITEM")
        DirectCast(doc.MainTable, OrderTable).Items.Invalidate()
        view.WaitForDetailViews("ORDER_ITEM")
        Dim createdCalls As Integer = 0
        AddHandler view.DefaultDetailViewsCreated, Sub(sender, e) createdCalls += 1
        view.Dispose()
        detailView.CreateDefaultDetailViews()
        Assert.Equal(0, createdCalls)
    End Sub

End Class
