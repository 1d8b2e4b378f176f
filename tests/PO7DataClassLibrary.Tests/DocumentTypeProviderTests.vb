Imports PO7DataClassLibrary.Runtime
Imports Xunit

Public Class DocumentTypeProviderTests

    <Fact>
    Public Sub GetType_FindsAttributedDocumentAndFallsBackToUniversal()
        Assert.Equal(GetType(PO7DataClassLibrary.P6.AKTE.AKTEDocument), ModelDocumentTypeProvider.GetType("P6.AKTE"))
        Assert.Equal(GetType(PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEDocument), ModelDocumentTypeProvider.GetType("P6.AKTE", forServer:=True))
        Assert.Equal(GetType(ObroFen.Data.Specialized.UniversalDocument), ModelDocumentTypeProvider.GetType("XX.UNKNOWN"))
    End Sub

End Class
