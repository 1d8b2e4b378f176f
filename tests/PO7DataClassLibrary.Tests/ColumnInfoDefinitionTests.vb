Imports ObroFen.Data.Validation
Imports PO7DataClassLibrary.ValidationSupport
Imports Xunit

Public Class ColumnInfoDefinitionTests

    <Fact>
    Public Sub LoadDefinitions_FillsCollectionFromDump()
        ColumnInfoCollectionDefinition.LoadDefinitions()

        Dim adrs As ColumnInfoCollection.TableInfo = ColumnInfoCollection.Context("P6.ADRS")("ADRS")
        Assert.NotNull(adrs)
        Assert.Equal("PLZ", adrs("plz").ColumnName)
        Assert.Equal(PatConstants.enumDatabaseDataTypes.pvarchar2, adrs("PLZ").DBDataType)
        Assert.NotNull(ColumnInfoCollection.Context("P6.AKTE")("AKTE")("PKEY"))
        Assert.Null(ColumnInfoCollection.Context("XX.NONE"))
    End Sub

End Class
