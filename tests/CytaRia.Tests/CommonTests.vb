Imports CytaRia.PO.WrapWofl
Imports Xunit

Public Class CommonTests

    <Fact>
    Public Sub FormatIIF_ChoosesBranchByCondition()
        Assert.Equal("1 item", CytaRia.Common.CommonFunctions.FormatIIF("{0} {0:IIfOne item|items}", 1))
        Assert.Equal("3 items", CytaRia.Common.CommonFunctions.FormatIIF("{0} {0:IIfOne item|items}", 3))
        ' IIfEmpty with a nested argument in the false branch.
        Assert.Equal("-", CytaRia.Common.CommonFunctions.FormatIIF("{0:IIfEmpty -|<{0}>}", ""))
        Assert.Equal("<x>", CytaRia.Common.CommonFunctions.FormatIIF("{0:IIfEmpty -|<{0}>}", "x"))
    End Sub

    <Fact>
    Public Sub FormatIIF_EscapesAndUnclosedPlaceholders()
        Assert.Equal("a|b {x}", CytaRia.Common.CommonFunctions.FormatIIF("a\|b \{x\}"))
        ' An unknown index gives no text; an open placeholder is written back.
        Assert.Equal("[]", CytaRia.Common.CommonFunctions.FormatIIF("[{3}]", 1))
        Assert.Equal("x {N", CytaRia.Common.CommonFunctions.FormatIIF("x {0:N", 1))
    End Sub

    <Fact>
    Public Sub MergeParameterDictionaries_FillsMissingAndNothingOnly()
        Dim p1 As New Dictionary(Of String, Object) From {{"a", 1}, {"b", Nothing}}
        Dim p2 As New Dictionary(Of String, Object) From {{"a", 9}, {"b", 2}, {"c", 3}}
        Dim merged = WrapWoflParamHelper.MergeParameterDictionaries(p1, p2)
        Assert.Same(p1, merged)
        Assert.Equal(1, merged("a"))
        Assert.Equal(2, merged("b"))
        Assert.Equal(3, merged("c"))
        Assert.Same(p2, WrapWoflParamHelper.MergeParameterDictionaries(New Dictionary(Of String, Object), p2))
    End Sub

    <Fact>
    Public Sub CreateParameterInstance_ArraysDictionariesAndUnknownTypes()
        Dim ints = WrapWoflParamHelper.CreateParameterInstance("1,2,3", GetType(Integer()).FullName)
        Assert.Equal(New Integer() {1, 2, 3}, CType(ints.Success, Integer()))
        Dim dict = WrapWoflParamHelper.CreateParameterInstance("<Main><Item Key=""a"" Value=""b""/><Item Key="""" Value=""x""/></Main>", GetType(Dictionary(Of String, String)).AssemblyQualifiedName)
        Assert.Equal(New Dictionary(Of String, String) From {{"a", "b"}}, CType(dict.Success, Dictionary(Of String, String)))
        Dim unknown = WrapWoflParamHelper.CreateParameterInstance("x", "No.Such.Type")
        Assert.IsType(Of Exception)(unknown.Failure)
    End Sub

End Class
