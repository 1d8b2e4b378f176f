Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports Xunit

Public Class MoreTests

    <Fact>
    Public Sub BinaryFormatter_RoundTripsDocument()
        Dim bytes = ObroFen.Data.Serialization.BinaryFormatter.ToArray(LoadTests.LoadedDocument())
        Dim copy = DirectCast(ObroFen.Data.Serialization.BinaryFormatter.Deserialize(bytes), OrderDocument)
        copy.WaitUntilLoaded()
        Dim table = DirectCast(copy.MainTable, OrderTable)
        Assert.Equal("First", DirectCast(table.Rows(0), ModelRow)(table.NAMEColumn))
        Assert.Equal(2, table.Items.Rows.Count)
    End Sub

    <Fact>
    Public Sub BinaryFormatter_RoundTripsChangedRowAndRefusesForeignTypes()
        Dim doc = LoadTests.LoadedDocument()
        Dim row = DirectCast(DirectCast(doc.MainTable, OrderTable).Rows(0), ModelRow)
        row(DirectCast(doc.MainTable, OrderTable).NAMEColumn) = "Changed"
        doc.MainTable.ExtendedProperties("NOTE") = "kept"
        Dim copy = DirectCast(ObroFen.Data.Serialization.BinaryFormatter.Deserialize(ObroFen.Data.Serialization.BinaryFormatter.ToArray(doc)), OrderDocument)
        copy.WaitUntilLoaded()
        Dim table = DirectCast(copy.MainTable, OrderTable)
        Assert.Equal("Changed", DirectCast(table.Rows(0), ModelRow)(table.NAMEColumn))
        Assert.Equal("kept", table.ExtendedProperties("NOTE"))

        Using ms As New IO.MemoryStream()
            Dim foreign As New Hashtable From {{"file", New IO.FileInfo("a.txt")}}
            Call New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(ms, foreign)
            Assert.Throws(Of System.Runtime.Serialization.SerializationException)(Function() ObroFen.Data.Serialization.BinaryFormatter.Deserialize(ms.ToArray()))
        End Using
    End Sub

    <Fact>
    Public Sub TwoTypeColumn_ConvertsBothWays()
        Dim doc = LoadTests.LoadedDocument()
        Dim table = DirectCast(doc.MainTable, OrderTable)
        Dim view As New ModelView("FLAGS", table, False)
        Dim flag As New ModelColumn(Of Boolean, String)("FLAG", table.NAMEColumn, New ObroFen.ValueConverter.StringBooleanConverter(), False)
        view.Columns.Add(flag)
        Dim row = DirectCast(table.Rows(0), ModelRow)
        row(table.NAMEColumn) = "1"
        Dim viewRow = DirectCast(view.Rows(0), ModelRowBase)
        Assert.Equal(True, viewRow(flag))
        viewRow(flag) = False
        Assert.NotEqual("1", row(table.NAMEColumn))
    End Sub

    Private Class Listener
        Public Calls As Integer
        Public Sub OnEvent(sender As Object, e As EventArgs)
            Calls += 1
        End Sub
    End Class

    Public Event Something As EventHandler

    <Fact>
    Public Sub WeakEventManager_LetsListenerGo()
        Dim weakListener = Subscribe()
        For i = 1 To 3
            GC.Collect()
            GC.WaitForPendingFinalizers()
        Next
        Assert.False(weakListener.IsAlive)
        ' The wrapper finds its handler gone and unhooks itself lazily.
        RaiseEvent Something(Me, EventArgs.Empty)
        RaiseEvent Something(Me, EventArgs.Empty)
    End Sub

    <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>
    Private Function Subscribe() As WeakReference
        Dim listener As New Listener()
        Dim manager As New WeakEventManager()
        Assert.True(manager.AddHandler(Me, "Something", New EventHandler(AddressOf listener.OnEvent)))
        RaiseEvent Something(Me, EventArgs.Empty)
        Assert.Equal(1, listener.Calls)
        Return New WeakReference(listener)
    End Function

    <Fact>
    Public Sub MemConvert_UsesManagedSizeOfCharAndBoolean()
        Assert.Equal(New Byte() {97, 0, 98, 0}, CommonFunctions.MemConvert({"a"c, "b"c}))
        Assert.Equal(New Byte() {1, 0}, CommonFunctions.MemConvert({True, False}))
        Dim chars As Char() = Nothing
        CommonFunctions.MemConvert(chars, New Byte() {97, 0, 98, 0})
        Assert.Equal({"a"c, "b"c}, chars)
    End Sub

    <Fact>
    Public Sub BinaryFormatter_RoundTripsTableWithoutDocument()
        Dim bytes = ObroFen.Data.Serialization.BinaryFormatter.ToArray(New OrderTable(Nothing))
        Assert.IsType(Of OrderTable)(ObroFen.Data.Serialization.BinaryFormatter.Deserialize(bytes))
    End Sub

    <Fact>
    Public Sub StringDateTimeConverter_DefaultDateConvertsBackToNothing()
        Assert.Null(New ObroFen.ValueConverter.StringDateTimeConverter().ConvertBack(Nothing, Nothing, "01.01.2020"))
    End Sub

    <Fact>
    Public Sub XmlNodeEnumConverter_KeepsValueWithoutName()
        Dim converter As New ObroFen.ValueConverter.Generic.XmlNodeEnumConverter(Of DayOfWeek)("DAY")
        Assert.Equal("<DAY>9</DAY>", converter.ConvertBack(Nothing, 9, Nothing))
    End Sub

    <Fact>
    Public Sub LikeOperator_TakesVbWildcardsLiterally()
        Assert.False(New ObroFen.Operators.Logical.LikeOperator("abc", "a*c").Evaluate(Nothing))
        Assert.False(New ObroFen.Operators.Logical.LikeOperator("abc", "a?c").Evaluate(Nothing))
        Assert.False(New ObroFen.Operators.Logical.LikeOperator("a1c", "a#c").Evaluate(Nothing))
        Assert.True(New ObroFen.Operators.Logical.LikeOperator("a*c", "a*c").Evaluate(Nothing))
    End Sub

End Class
