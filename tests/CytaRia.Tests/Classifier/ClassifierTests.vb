Imports System.IO
Imports System.Text
Imports CytaRia.P6.DOCL
Imports CytaRia.P6.DOCL.Data
Imports Xunit

Public Class ClassifierTests

    Private Shared ReadOnly Texts As String()() = {
        New String() {"Marke", "Die Wortmarke wird beim Markenamt angemeldet, Markenschutz für Waren und Dienstleistungen der Klasse neun."},
        New String() {"Marke", "Widerspruch gegen die Eintragung der Marke, Verwechslungsgefahr mit der älteren Wortmarke im Markenregister."},
        New String() {"Patent", "Die Erfindung betrifft eine Schraube mit Gewinde, Patentanspruch eins beschreibt die Mutter und das Gewinde."},
        New String() {"Patent", "Prüfungsbescheid zur Patentanmeldung: der Anspruch zur Erfindung ist neu, das Gewinde der Schraube erfinderisch."}
    }

    Shared Sub New()
        ' MELVANIA.Documents' DocumentMapping(Of TDocument)(creator) names no MIME types yet, so DalteVik's
        ' default mappings answer none; until it does, the text mapping the classifier reads through is named here.
        If Not DalteVik.Document.IsSupported("text/plain") Then
            DalteVik.Document.DocumentMappings = DalteVik.Document.DocumentMappings.Concat(
                New MELVANIA.Documents.IDocumentMapping() {New MELVANIA.Documents.DocumentMapping(Of DalteVik.Text.Document)("text/plain")}).ToList()
        End If
    End Sub

    Private Shared Function TextStream(text As String) As Stream
        Return New MemoryStream(Encoding.UTF8.GetBytes(text))
    End Function

    ''' <summary>Trains on the texts (class 0 Marke, 1 Patent) and returns the classifier.</summary>
    Private Shared Function Train(docTypes As DocTypeList) As AccordClassifier
        Dim classifier As New Classifier()
        Dim accord As New AccordClassifier()
        For i = 0 To Texts.Length - 1
            Dim classId = If(Texts(i)(0) = "Marke", "0", "1")
            Dim ngrams = classifier.GetNGrams(TextStream(Texts(i)(1)), "text/plain", "doc" & i, classId, New MELVANIA.Core.Range(1, Integer.MaxValue), True)
            accord.DocumentsNgrams.Add(ngrams)
            For Each kvp In ngrams.NGramsDic
                accord.GlobalNgrams.AddNGram(kvp.Key, kvp.Value)
            Next
        Next
        accord.CutGlobalTop(100)
        accord.TrainSVMMachine(docTypes)
        Return accord
    End Function

    Private Shared Function DocTypes() As DocTypeList
        Return New DocTypeList() From {New DocType("Marke", 0, ""), New DocType("Patent", 1, "")}
    End Function

    ''' <summary>The DOCL data set as the database gives it: the schema one n-gram a CRLF line, class labels in REFID.</summary>
    Friend Shared Function DoclDataSet(schema As NGrams) As DataSet
        Dim ds As New DataSet("DOCL")
        Dim docl = ds.Tables.Add("DOCL")
        docl.Columns.Add("SCHEMA", GetType(String))
        docl.Columns.Add("CNTXORFREE", GetType(Integer))
        docl.Rows.Add(String.Join(vbCrLf, schema.NGramsDic.Keys.OrderBy(Function(k) k, StringComparer.Ordinal)), 0)
        Dim st01 = ds.Tables.Add("DOCLST01")
        st01.Columns.Add("CLASSINDEX", GetType(String))
        st01.Columns.Add("PKEY", GetType(String))
        st01.Columns.Add("VALUE", GetType(String))
        st01.Rows.Add("0", "C0", "MK")
        st01.Rows.Add("1", "C1", "PT")
        Dim refid = ds.Tables.Add("REFID")
        refid.Columns.Add("REFPKEY", GetType(String))
        refid.Columns.Add("VALUE", GetType(String))
        refid.Rows.Add("C0", "Marke")
        refid.Rows.Add("C1", "Patent")
        Return ds
    End Function

    Friend Shared Function TrainedModel() As Model
        Dim accord = Train(DocTypes())
        Dim model As New Model() With {.DocTypeList = DocTypes(), .SVM_Schema_GlobalNGrams = accord.GlobalNgrams}
        model.SetMachineModell(accord.Machine)
        Return model
    End Function

    <Fact>
    Public Sub TrainSVMMachine_SeparatesTheTrainingTexts()
        Dim accord = Train(DocTypes())
        Assert.Equal(0.0, accord.ErrorCode)
        Assert.Equal({0, 0, 1, 1}, accord.Decisions)
        Assert.Equal("Patent", accord.TrainResults(3).ClassName)
        Assert.True(accord.TrainResults(3).Probability > 0.5)
    End Sub

    <Fact>
    Public Sub TrainSVMMachine_NeedsTwoClasses()
        Dim accord As New AccordClassifier()
        Assert.Throws(Of Exception)(Function() accord.TrainSVMMachine(New DocTypeList() From {New DocType("Marke", 0, "")}))
    End Sub

    <Fact>
    Public Sub ClassifyFile_WithSavedAndLoadedModel_PicksTheClass()
        Dim model = TrainedModel()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".model")
        Try
            model.SaveToFile(path)
            Dim reloaded As New Model()
            reloaded.SetMachineModell(New MemoryStream(model.MachineModelToBytes()))
            Assert.Equal(2, reloaded.MCSVMachine.NumberOfClasses)

            Dim classifier As New Classifier()
            Using modelStream = File.OpenRead(path)
                Dim result = classifier.ClassifyFile(modelStream, DoclDataSet(model.SVM_Schema_GlobalNGrams), TextStream("Die Schraube mit dem Gewinde ist eine neue Erfindung, Patentanspruch folgt."), "text/plain")
                Assert.Empty(result.ErrorMessages)
                Assert.Equal(1, result.ClassIndex)
                Assert.Equal("Patent", result.ClassName)
                Assert.Equal(2, result.Probabilities.Length)
            End Using
            ' The model is kept: a second document is classified without reading a model again.
            Dim second = classifier.ClassifyFile(New MemoryStream(), DoclDataSet(model.SVM_Schema_GlobalNGrams), TextStream("Die Wortmarke im Markenregister, Widerspruch wegen Verwechslungsgefahr."), "text/plain")
            Assert.Equal("Marke", second.ClassName)
        Finally
            File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub ClassifyFile_MissingParameterAndEmptyText()
        Dim classifier As New Classifier()
        Assert.Single(classifier.ClassifyFile(Nothing, New DataSet(), New MemoryStream(), "text/plain").ErrorMessages)
        Dim model = TrainedModel()
        Assert.Throws(Of Exception)(Function() classifier.ClassifyFile(model.ToStream(), DoclDataSet(model.SVM_Schema_GlobalNGrams), TextStream("kurz"), "text/plain"))
    End Sub

End Class
