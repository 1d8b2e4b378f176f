Imports System.IO
Imports MELVANIA.Connect.File
Imports Xunit

Public Class ImportArgumentsTests

    <Fact>
    Public Sub TheFileIsReadFromPathOnceAndItsMimeTypeTakenFromTheName()
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".pdf")
        System.IO.File.WriteAllBytes(file, {1, 2, 3})
        Try
            Using args As New ImportArguments() With {.Path = file, .Context = "P6.DOVE"}
                Assert.Equal("application/pdf", args.MimeType)
                Dim stream = args.Stream
                Assert.Equal(3, stream.Length)
                System.IO.File.Delete(file)
                Assert.Same(stream, args.Stream)
            End Using
        Finally
            System.IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub ImportCallbacksTakesOnlyTheCallbacksThatAreSet()
        Dim choice As New Import.FirstItemTemplateChoice()
        Using target As New ImportArguments() With {.NewItemTemplateChoice = choice},
              source As New ImportArguments() With {.NewItemTemplateChoice = Nothing}
            target.ImportCallbacks(source)
            Assert.Same(choice, target.NewItemTemplateChoice)
            target.ImportCallbacks(Nothing)
            Assert.Same(choice, target.NewItemTemplateChoice)
        End Using
    End Sub

    <Fact>
    Public Sub TheDefaultTemplateChoiceTakesTheFirstListedId()
        Dim data As New DataSet()
        Dim listing = data.Tables.Add("LISTING")
        listing.Columns.Add("PKEY")
        listing.Rows.Add("T1")
        listing.Rows.Add("T2")

        Assert.Equal("T1", Import.NewItemTemplateChoiceFactory.CreateDefault().Choose(data, Nothing))
    End Sub

    <Fact>
    Public Sub ATemplateChoiceFailureTellsWhy()
        Assert.Equal("The choice was cancelled.", New NewItemTemplateChoiceException.CancelledException().Message)
        Dim invalid As New NewItemTemplateChoiceException.InvalidChoiceException("T9")
        Assert.Equal("The provided choice was invalid.", invalid.Message)
        Assert.Contains("T9", CStr(invalid.Data("TemplateId")))
    End Sub

    <Fact>
    Public Async Function ADocumentWithoutTitleIsImportedUnderItsFileName() As Task
        Dim doc = Await MELVANIA.Data.P6.DOVE.DocumentFactory.CreateAsync("letter.pdf", "application/pdf", New MemoryStream({1, 2, 3}), Global.System.Threading.CancellationToken.None)
        doc.Description = String.Empty

        Using args = ImportArgumentsFactory.Create(doc)
            Dim criteria = Assert.IsType(Of Lib02.Communication.ServerParameterCollection.NewResourceDocumentParameterCollection.PatternSelectorCriteria)(args.ToServerParameterCollection())
            Assert.Equal("letter.pdf", criteria.Description)
        End Using
    End Function

End Class
