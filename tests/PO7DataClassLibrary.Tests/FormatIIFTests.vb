Imports Xunit
Imports PO7DataClassLibrary.ValidationSupport

Public Class FormatIIFTests

    ' Message texts take their arguments by index, also from the eleventh on, and keep single closing braces.
    <Fact>
    Public Sub Format_ReadsTwoDigitIndicesAndKeepsLoneClosingBraces()
        Dim args = Enumerable.Range(0, 13).Select(Function(i) CObj("a" & i)).ToArray()
        Assert.Equal("xa12y", VlHlp.FormatIIFProcessor.Format("x{12}y", args))
        Assert.Equal("v x}y}", VlHlp.FormatIIFProcessor.Format("{0} x}y}", "v"))
        Assert.Equal("v x}y", VlHlp.FormatIIFProcessor.Format("{0} x}}y", "v"))
    End Sub

End Class
