Imports MELVANIA.Data.P6.DOVE
Imports Xunit

Public Class DoveDocumentTests

    <Fact>
    Public Sub AssignmentsAreStoredAsSubTableRowsOfTheDocument()
        Using doc = DocumentFactory.Create()
            doc.Description = "Letter"
            doc.Assignments.Add("P6.AKTE", "A-17")
            doc.Assignments.Add("P6.ADRS", "P-3")
            Assert.True(doc.Assignments.ContainsContexts({"P6.AKTE", "P6.ADRS"}))

            Dim data = doc.Data
            Assert.Equal("DOVE", data.MainTableName)
            Dim assignments = data.Tables("DOVEST01")
            Assert.Equal({"A-17", "P-3"}, assignments.AsEnumerable().Select(Function(r) CStr(r("VALUE"))))
        End Using
    End Sub

    <Fact>
    Public Sub TooLongEmailRecipientsAreCutToTheInterfaceLimit()
        Using doc = DocumentFactory.Create()
            doc.EmailTo = New String("a"c, 4100)
            Assert.Equal(4000, doc.EmailTo.Length)
        End Using
    End Sub

End Class
