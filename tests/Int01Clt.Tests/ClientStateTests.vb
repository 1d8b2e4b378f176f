Imports System.Globalization
Imports System.Threading
Imports Int01Clt
Imports Moq
Imports PatConstants
Imports Xunit

Public Class AlgClsTests

    <Fact>
    Public Sub CultureInfo_SwitchesUICultureAndFormatting()
        Dim before = Thread.CurrentThread.CurrentUICulture
        Try
            AlgCls.cultureInfo = New CultureInfo("de-DE")
            Assert.Equal("de-DE", Thread.CurrentThread.CurrentUICulture.Name)
            Assert.Equal("de-DE", ObroFen.Common.CommonFunctions.DefaultCultureInfo.Name)
            AlgCls.cultureInfo = New CultureInfo("en-US")
            Assert.Equal("en-US", Thread.CurrentThread.CurrentUICulture.Name)
            Assert.Equal("en-US", AlgCls.cultureInfo.Name)
        Finally
            Thread.CurrentThread.CurrentUICulture = before
        End Try
    End Sub

    <Fact>
    Public Sub LocStr_FillsParametersAndNamesMissingKeys()
        ' {\n} becomes a line break before the placeholders are filled.
        Assert.Equal("2 von 5" & vbCrLf & "Ende", AlgCls.ReplaceParams("{0} von {1}{\n}Ende", 2, 5))
        Assert.Equal("{0} bleibt", AlgCls.ReplaceParams("{0} bleibt"))
        ' Without a manager the client's own resources are asked.
        Assert.Equal("String 'noSuchKey' not found in Resourcefile 'Int01Clt.Int01_.resx'", AlgCls.locStr(Nothing, "noSuchKey"))
    End Sub


    <Fact>
    Public Sub Identity_NothingRemovesTheFirmAndAppendsNothing()
        AlgCls.Identity("T38A") = New Lib02.Security.Identity("T38A", "anna", "pw")
        AlgCls.Identity("T38B") = New Lib02.Security.Identity("T38B", "bert", "pw")
        AlgCls.Identity("T38A") = Nothing
        ' The firm is gone now: removing it again leaves the list as it is.
        AlgCls.Identity("T38A") = Nothing
        Assert.Null(AlgCls.Identity("T38A"))
        Assert.Equal("bert", AlgCls.Identity("T38B").User)
        AlgCls.Identity("T38B") = Nothing
    End Sub

End Class

Public Class ViewSettingTests

    <Fact>
    Public Sub Settings_RoundTripThroughTheUserTable()
        AlgCls.allSettings = New ApplicationSettings("Int01Clt.Tests", False)
        Dim ds As New DataSet
        Dim userTable = ds.Tables.Add("USERPSWDST04")
        userTable.Columns.Add("PKEY", GetType(String))
        userTable.Columns.Add("TabMode", GetType(Integer))
        userTable.Columns.Add("SeqMode", GetType(Integer))
        userTable.Columns.Add("ViewStyle", GetType(Integer))
        Dim skin = ds.Tables.Add("Skin")
        skin.Columns.Add("PKEY", GetType(String))
        skin.Columns.Add("REFPKEY", GetType(String))
        skin.Columns.Add("VALUEDB", GetType(String))
        ds.Relations.Add("USERPSWDST04_Skin", userTable.Columns("PKEY"), skin.Columns("REFPKEY"))

        ' The constructor writes the defaults into a new row of the table.
        Dim vs As New ViewSetting(userTable)
        Assert.Equal(1, userTable.Rows.Count)
        Assert.Equal(32, CStr(userTable.Rows(0)("PKEY")).Length)
        Assert.Equal(ViewSetting.enumSeqMode.GroupedByType, vs.SeqMode)
        Assert.Equal(Crownwood.DotNetMagic.Controls.DisplayTabModes.ShowAll, vs.TabMode)

        ' A value without a column of its own lives in VALUEDB of the related child table.
        Assert.Equal("Basic", vs.SkinName)
        vs.SkinName = "Black"
        vs.ViewStyle = PaintStyle.WindowsXP
        vs.SeqMode = ViewSetting.enumSeqMode.NewLeaf
        Assert.Equal(1, skin.Rows.Count)

        Dim again As New ViewSetting(userTable)
        Assert.Equal("Black", again.SkinName)
        Assert.Equal(PaintStyle.WindowsXP, again.ViewStyle)
        ' Building a view setting over the table resets SeqMode to its default.
        Assert.Equal(ViewSetting.enumSeqMode.GroupedByType, again.SeqMode)
        Assert.Equal(VisualStyle.Plain, AlgCls.PaintStyle2VisualStyle(again.ViewStyle, again.SkinName))
        Assert.Equal(VisualStyle.Office2007Black, AlgCls.PaintStyle2VisualStyle(PaintStyle.Office2003, again.SkinName))
    End Sub

End Class

Public Class FieldInfoSinkTests

    ' IAdmin names WPF's BitmapImage, which Mono lacks, so no admin can be built here: the lookup is
    ' followed up to the admin provider, which knows no admin for the base firm and context.
    <Fact>
    Public Sub BaseDocument_AsksTheAdminOfTheBaseFirmAndContext()
        Dim provider As New Mock(Of IAdminProvider)
        Dim fiProvider = New Mock(Of IFieldInfoInsertProvider)().Object
        Dim params As New Hashtable From {{"DOCPARAMS", Guid.NewGuid.ToString}}
        Dim sink As New FieldInfoSink(provider.Object, fiProvider, "r1", "ADRS", "obj", "PAT", "PA.AKTE", "K1", "PA.ADRS",
                                      "Q", "", "", False, enumFieldInfoType.none, Nothing, Nothing, False, True, False, False, Nothing, params)
        Assert.Null(sink.BaseDocument)
        Assert.False(sink.TargetDocumentExists(provider.Object))
        provider.Verify(Function(p) p.GetAdmin("PAT", "PA.AKTE"), Times.Exactly(2))
        Assert.Same(params, sink.DocParams)
        Assert.True(sink.HasLegalTarget)
        ' The provider is no view panel, so read-only does not follow a view's edit mode.
        Assert.False(sink.TargetViewExists)

        ' ReadOnlyChanged is raised only on a real change.
        Dim raised = 0
        AddHandler sink.ReadOnlyChanged, Sub(sender, e) raised += 1
        sink.ReadOnly = True
        sink.ReadOnly = True
        Assert.Equal(1, raised)
        sink.BasePKey = Nothing
        Assert.False(sink.HasLegalTarget)
    End Sub

End Class
