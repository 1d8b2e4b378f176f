' Classifies documents with a multiclass SVM model, either by asking a remote service or by
' running a locally cached model. DoClassifyStart sends the document keys over a RabbitMQ RPC call
' to the "DoClassify" service and turns the reply into a ClassifyResult. ClassifyFile loads the
' model and an n-gram schema once, then gets the document's tokens through GetNGrams. It turns
' them into a feature vector against that schema and maps the decided class to a name through
' tables in the supplied DataSet. The GetNGrams overloads extract text and reject documents that
' contain almost no text. They then split the text into word tokens or character trigrams.
Imports System.IO
Imports System.Linq
Imports System.Text
Imports System.Drawing
Imports Int02.Lib
Imports CytaRia.P6.DOCL.Data
Imports DalteVik
Imports MELVANIA.Documents.Mapping
Imports System.Security.Cryptography
Imports Accord
Imports MELVANIA.Documents.Core
Imports MELVANIA.Core
Imports RabbitMQClient

Namespace P6.DOCL
    Public Class Classifier

        ''' <summary>
        ''' Cached model. The first ClassifyFile call creates and loads it, and later calls reuse
        ''' it, so they ignore their own modelStream and SCHEMA data.
        ''' </summary>
        Private _myModel As Model

        ''' <summary>
        ''' Expects rabbitServer as "host:port". Sends both keys and the machine name to the
        ''' DoClassify RPC service and builds a ClassifyResult from the reply or from any failure,
        ''' setting Text on every path.
        ''' </summary>
        Public Function DoClassifyStart(rabbitServer As String, rabbitUser As String, rabbitPassword As String, doclPKey As String, dovePKeyToClassify As String) As ClassifyResult
            Try
                Dim result As ClassifyResult = Nothing

                Dim server As String = String.Empty
                Dim port As String = String.Empty

                ' For "host:1234" this gives server "host" and port "1234". Any other number of
                ' colons leaves port empty, so the CType conversion below throws and the Catch
                ' returns the message.
                Dim serverParts = rabbitServer.Split(":"c)
                If Not serverParts Is Nothing Then
                    If serverParts.Length() = 2 Then
                        server = serverParts(0)
                        port = serverParts(1)
                    End If
                End If

                Using rabbitClient = New RabbitMQClient.Client(rabbitUser, rabbitPassword, server, CType(port, Int32))

                ' If the client does not report the service as available, the result carries only
                ' a message and no DetermineResult.
                If rabbitClient.IsServiceAvailable("DoClassify") Then

                    Dim initproperties As New RabbitMQClient.PropertyBag

                    initproperties.Add("DoclPKey", doclPKey)
                    initproperties.Add("DovePKeyToClassify", dovePKeyToClassify)
                    initproperties.Add("Sender", System.Environment.MachineName)

                    Dim replyproperties = CType(rabbitClient.RPC("DoClassify", initproperties, -1), RabbitMQClient.PropertyBag)

                    result = New ClassifyResult
                    ' A reply with no Error flag counts as success.
                    If RabbitMQClient.CommonFunctions.NVL(Of Boolean)(replyproperties, "Error", False) = False Then
                        result.DetermineResult = RabbitMQClient.CommonFunctions.NVL(Of DetermineResult)(replyproperties, "DetermineResult", Nothing)
                        result.Reply = RabbitMQClient.CommonFunctions.NVL(Of String)(replyproperties, "Reply", String.Empty)
                        result.Identifier = RabbitMQClient.CommonFunctions.NVL(Of String)(replyproperties, "Identifier", String.Empty)
                        result.Text = String.Format("Klassifizierungs-Ergebnis: Id: {0} Name: {1}", result.DetermineResult.ClassIndex, result.DetermineResult.ClassName)
                        Dim sProbs As String = String.Empty
                        ' Appends one line per class probability, numbered from 0, e.g. "0. 0.8"
                        ' then "1. 0.2", after the line with the class id and name.
                        For ii As Integer = 0 To result.DetermineResult.Probabilities.Count() - 1
                            sProbs = sProbs & ii.ToString & ". " & result.DetermineResult.Probabilities(ii) & System.Environment.NewLine
                        Next
                        result.Text = result.Text & System.Environment.NewLine & "Wahrscheinlichkeiten:" & System.Environment.NewLine & sProbs
                    Else
                        ' When the service reports an error, only the service's own Text is passed
                        ' back.
                        result.Text = RabbitMQClient.CommonFunctions.NVL(Of String)(replyproperties, "Text", String.Empty)
                    End If

                    Return result
                Else
                    Return New ClassifyResult() With {.Text = String.Format("Fehler bei Aufruf des Dienstes '{0}'. Keine Anwendung hat sich zurzeit für diesen Dienst registiert. Bitte überprüfen Sie, ob mindestens eine 'ClassifyRPCServer'-Anwendung ausgeführt wird.", "DoClassify")}
                End If
                End Using
            Catch ex As Exception
                ' Any exception, including a port that cannot be converted, ends here with its
                ' message and stack trace as Text.
                Return New ClassifyResult() With {.Text = ex.Message & vbCr & ex.StackTrace}
            End Try

        End Function

        Public ReadOnly Property MyModel() As Model
            Get
                Return _myModel
            End Get
        End Property

        ''' <summary>
        ''' Classifies one document stream. Bad arguments and failures in the decision step are
        ''' reported through ErrorMessages instead of being thrown, but exceptions from GetNGrams,
        ''' such as a document with too little text, propagate to the caller.
        ''' </summary>
        Public Function ClassifyFile(modelStream As Stream, dsDocl As DataSet, streamToClassify As Stream, mimeType As String, Optional pageCount As Integer = Integer.MaxValue, Optional pageStart As Integer = 1) As DetermineResult

            Dim result As DetermineResult = New DetermineResult
            ' The defaults select page 1 with an unlimited page count.
            Dim range As MELVANIA.Range = New MELVANIA.Range(pageStart, pageCount)

            If modelStream Is Nothing OrElse dsDocl Is Nothing OrElse streamToClassify Is Nothing Then
                result.ErrorMessages.Add("Ein Parameter verweist nicht auf eine Objektinstanz oder ist leer.")
                Return result
            End If

            Dim dtDOCL = dsDocl.Tables("DOCL")

            'Modell anlegen und laden, wenn es noch nicht existiert
            If _myModel Is Nothing Then
                _myModel = New Model
                _myModel.SetMachineModell(modelStream)

                'Schema laden
                If Not dtDOCL Is Nothing AndAlso dtDOCL.Rows.Count > 0 Then
                    ' The schema is the global n-gram list against which feature vectors are
                    ' built. Each non-empty line of the SCHEMA column becomes one entry, in order,
                    ' after splitting on CRLF or CR.
                    Dim schemaGlobal = New NGrams("global", "global")

                    'Achtung: Von c# kommt ein Vektor mersteuen pro Dim in ein DT
                    'beim zurücklesen muss das gleiche Trennzeichen benutzt werden!
                    Dim schema As String = Lib04.Common.CommonFunctions.CommonFunctions.NVL(dtDOCL.Rows(0), "SCHEMA", Nothing)
                    Dim schemaItems = schema.Split({vbCrLf, vbCr}, StringSplitOptions.RemoveEmptyEntries)
                    For Each schemaItem In schemaItems
                        If Not String.IsNullOrEmpty(schemaItem) Then schemaGlobal.AddNGram(schemaItem, -1)
                    Next
                    _myModel.SVM_Schema_GlobalNGrams = schemaGlobal
                End If
            End If

            If Not _myModel Is Nothing Then
                Dim svmClassifier = New AccordClassifier()

                ' The model persists across calls, so its machine is reset here before each
                ' decision.
                _myModel.MCSVMachine.Reset()

                ' Uses the word-token path (useToken True), so the features are whole words rather
                ' than trigrams. The name passed is only a label for the NGrams object.
                Dim documentNgrams = GetNGrams(streamToClassify, mimeType, "fileFromStream.pdf", String.Empty, range, True, False)

                ' The vector is built against the schema that was cached together with the model.
                Dim docVector = documentNgrams.GenerateFeatureVector(_myModel.SVM_Schema_GlobalNGrams)
                Try
                    ' An IndexOutOfRangeException is reported together with the machine's class
                    ' count, and any other exception gets a generic message. Both cases return
                    ' early, without probabilities or scores.
                    result.AccordResult.ClassIndex = _myModel.MCSVMachine.Decide(docVector)
                Catch ex1 As IndexOutOfRangeException
                    result.ErrorMessages.Add(String.Format("Fehler bei der Entscheidungsmethode, wahrscheinlich wird nicht der richtige Klassifikator benutzt. " & Environment.NewLine & "Debug-InfoAnzahl der Klassen: {0}", _myModel.MCSVMachine.NumberOfClasses))
                    Return result
                Catch ex As Exception
                    result.ErrorMessages.Add("Allgemeiner Fehler bei der Entscheidungsmethode")
                    Return result
                End Try

                ' The date comes from the NGrams built above and stays unset when no date was
                ' found.
                result.DocDateTime = documentNgrams.DateTime

                result.AccordResult.Probabilities = _myModel.MCSVMachine.Probabilities(docVector)
                result.AccordResult.Scores = _myModel.MCSVMachine.Scores(docVector)
                result.AccordResult.Score = _myModel.MCSVMachine.Score(docVector)

                'BNr. in Resultklasse auffüllen
                Dim classi As Integer = 0
                If Not dtDOCL Is Nothing AndAlso dtDOCL.Rows.Count > 0 Then
                    ' CNTXORFREE in the first DOCL row chooses how the class name is found. A
                    ' missing table, row or value means 0.
                    classi = Lib04.Common.CommonFunctions.CommonFunctions.NVL(dtDOCL.Rows(0), "CNTXORFREE", 0)
                End If

                Dim NAME_DOCLCLASS As String = "REFID"
                Dim bNrToUse As Boolean = False
                ' Cases 0 and any unlisted value look the name up in REFID. Case 1 takes VALUE
                ' directly from the DOCLST01 row. Case 2 looks the name up in REFVZELID.
                Select Case classi
                    Case 0
                        NAME_DOCLCLASS = "REFID"
                    Case 1
                        NAME_DOCLCLASS = "REFID"
                        bNrToUse = True
                    Case 2
                        NAME_DOCLCLASS = "REFVZELID"
                End Select

                Dim dtDOCLST01 As DataTable = dsDocl.Tables("DOCLST01")
                Dim refpkey As String = String.Empty
                If Not dtDOCLST01 Is Nothing AndAlso Not dtDOCLST01.Rows.Count() = 0 Then
                    ' Finds the DOCLST01 row whose CLASSINDEX equals result.ClassIndex. Its PKEY
                    ' then serves as the key for the name lookup, e.g. index 3 → row '3' → PKEY →
                    ' REFPKEY match → VALUE.
                    Dim foundRs = dtDOCLST01.Select("CLASSINDEX ='" & result.ClassIndex & "'")
                    Dim classValue As String = String.Empty
                    If Not foundRs Is Nothing AndAlso foundRs.Count > 0 Then
                        refpkey = Lib04.Common.CommonFunctions.CommonFunctions.NVL(foundRs(0), "PKEY", String.Empty)
                        If bNrToUse Then
                            classValue = Lib04.Common.CommonFunctions.CommonFunctions.NVL(foundRs(0), "VALUE", String.Empty)
                            result.AccordResult.ClassName = classValue
                        Else

                            ' Looks up the name by REFPKEY in the REFID or REFVZELID table. If no
                            ' row matches, ClassName stays unset.
                            Dim dtClassLU As DataTable = dsDocl.Tables(NAME_DOCLCLASS)
                            Dim foundRS02 = dtClassLU.Select("REFPKEY ='" & refpkey & "'")
                            If Not foundRS02 Is Nothing AndAlso foundRS02.Count > 0 Then
                                classValue = Lib04.Common.CommonFunctions.CommonFunctions.NVL(foundRS02(0), "VALUE", String.Empty)
                                result.AccordResult.ClassName = classValue
                            End If

                        End If
                    End If
                End If

                Return result
            Else
                Return Nothing
            End If

        End Function

        ''' <summary>
        ''' Splits on single spaces and adds each word longer than one character. Empty pieces from
        ''' repeated spaces and one-letter words are skipped, so "a to be" adds "to" and "be".
        ''' </summary>
        Private Function SplitToToken(documentNgrams As NGrams, text As String) As NGrams

            Dim parts As String() = text.Split(" "c)

            For Each word In parts
                If word.Length > 1 Then
                    documentNgrams.AddNGram(word, -1)
                End If
            Next

            Return documentNgrams
        End Function

        ''' <summary>
        ''' Builds character trigrams from each space-separated word longer than one character. The
        ''' sequence is chained lazily and only enumerated when its items are added to
        ''' documentNgrams.
        ''' </summary>
        Private Function SplitToNGrams(documentNgrams As NGrams, text As String) As NGrams

            'Aufsplitten in NGrams
            Dim splitter = New StringSplitter(1000)
            Dim partCount = splitter.SafeSplit(text, " "c)

            Dim result As IEnumerable(Of String) = Nothing

            Dim i As Integer = 0
            ' Stops at the first empty slot, even before partCount.
            While i < partCount AndAlso splitter.Results(i) IsNot Nothing
                ' The first qualifying word starts the sequence, and later words are appended to
                ' it with Concat.
                If splitter.Results(i).Length > 1 AndAlso result Is Nothing Then
                    result = MakeNGrams(splitter.Results(i), 3)
                ElseIf result IsNot Nothing AndAlso splitter.Results(i).Length > 1 Then
                    result = result.Concat(MakeNGrams(splitter.Results(i), 3))
                End If
                i += 1
            End While

            ' When no word qualified, nothing is added.
            For Each ngrams In If(result, Enumerable.Empty(Of String)())
                documentNgrams.AddNGram(ngrams, -1)
            Next

            Return documentNgrams
        End Function

        ''' <summary>
        ''' Extracts text from the stream and splits it into tokens or trigrams. getDetails has no
        ''' effect in this overload.
        ''' </summary>
        Public Function GetNGrams(streamInput As Stream, mimeType As String, name As String, classId As String, pageRange As MELVANIA.IRange, Optional useToken As Boolean = False, Optional getDetails As Boolean = False) As NGrams

            Dim docCaller = New Document()
            Dim documentNGrams = New NGrams(name, classId) With {.Doc = docCaller}

            Dim clearText As String = GetText(streamInput, mimeType, pageRange)

            ' Text with fewer than 10 characters, after removing line breaks and trimming, is
            ' rejected. E.g. "  Seite 1 " trims to 7 characters and throws.
            If clearText.Replace(vbLf, "").Replace(vbCr, "").Trim().Length < 10 Then
                Debug.WriteLine("kein Text vorhanden: " & name)
                Throw New Exception("Keinen Text im Dokument gefunden!")
            End If

            ' Line breaks become spaces so that words on separate lines are split apart.
            clearText = clearText.Replace(vbLf, " ")
            clearText = clearText.Replace(vbCr, " ")

            ' The date is taken from the NGrams' Doc and copied only when FoundDateTime has a
            ' value.
            Dim datefound As DocDate = documentNGrams.Doc.GetLowestYDocDate()
            If Not datefound Is Nothing AndAlso datefound.FoundDateTime IsNot Nothing Then
                documentNGrams.DateTime = datefound.FoundDateTime
            End If

            If useToken Then
                Return SplitToToken(documentNGrams, clearText)

            End If

            Return SplitToNGrams(documentNGrams, clearText)

        End Function

        ''' <summary>
        ''' Kept for callers that pass pageCount and pageStart; it wraps them into a Range, start
        ''' first and count second.
        ''' </summary>
        <Obsolete("Use GetNGrams with Range Parameter instead.", False)>
        Public Function GetNGrams(streamInput As Stream, mimeType As String, name As String, classId As String, Optional pageCount As Integer = Integer.MaxValue, Optional useToken As Boolean = False, Optional getDetails As Boolean = False, Optional pageStart As Integer = 1) As NGrams
            Return GetNGrams(streamInput, mimeType, name, classId, New MELVANIA.Core.Range(pageStart, pageCount), useToken, getDetails)
        End Function

        ''' <summary>
        ''' Reads text from the file, or from stream when one is given. If that yields nothing, it
        ''' renders the file's pages to images and runs ExtractText on each page.
        ''' </summary>
        Public Function GetNGrams(filename As String, classId As String, pageRange As MELVANIA.IRange, Optional useToken As Boolean = False, Optional getDetails As Boolean = False, Optional stream As Stream = Nothing, Optional mimeType As String = "") As NGrams

            Dim docCaller = New Document()
            Dim documentNGrams = New NGrams(filename, classId) With {.Doc = docCaller}

            Dim clearText As String
            If stream Is Nothing Then
                clearText = GetText(filename, pageRange)
            Else
                clearText = GetText(stream, mimeType, pageRange)
            End If

            ' The image fallback applies when extraction returns Nothing or only whitespace and
            ' line breaks.
            If clearText Is Nothing OrElse clearText.Replace(vbLf, "").Replace(vbCr, "").Trim() = "" Then
                Dim pageImageStreams As New List(Of Stream)
                Using doc = New DalteVik.Pdf.Document(filename)
                    Using extractor = New DalteVik.Pdf.ImageExtractor(doc)
                        Dim lastPage As Integer
                        ' An end of -1, Integer.MaxValue or beyond the page count means every
                        ' page, e.g. End 5 on a 3-page PDF gives lastPage 3. Rendering always
                        ' starts at page 1, whatever the range start.
                        If pageRange.End = -1 OrElse pageRange.End = Integer.MaxValue OrElse pageRange.End > doc.Pages.Count Then
                            lastPage = doc.Pages.Count
                        Else
                            lastPage = pageRange.End
                        End If

                        For i = 1 To lastPage
                            Using strm As MemoryStream = CType(extractor.ExtractImageFromPage(i, 300), MemoryStream)
                                pageImageStreams.Add(strm)
                                Using activImage = Image.FromStream(strm)
                                    docCaller = New Document(activImage)
                                    docCaller.Filename = filename
                                    Try
                                        ' Each page's recognised text is appended, followed by a
                                        ' line feed. A failure is rethrown with only the stack
                                        ' trace in its message.
                                        clearText &= ExtractText(activImage, docCaller, getDetails:=getDetails).Content & vbLf
                                    Catch ex As Exception
                                        Throw New Exception("Fehler bei Bilderkennung ExtractText() trace: " & ex.StackTrace)
                                    End Try

                                End Using
                            End Using
                        Next

                    End Using
                End Using
            End If

            If clearText.Replace(vbLf, "").Replace(vbCr, "").Trim().Length < 10 Then
                Debug.WriteLine("kein Text vorhanden: " & filename)
                Throw New Exception("kein Text vorhanden: " & filename)
            End If

            clearText = clearText.Replace(vbLf, " ")
            clearText = clearText.Replace(vbCr, " ")

            Dim datefound As DocDate = documentNGrams.Doc.GetLowestYDocDate()
            If Not datefound Is Nothing AndAlso datefound.FoundDateTime IsNot Nothing Then
                documentNGrams.DateTime = datefound.FoundDateTime
            End If

            ' With getDetails set, a document without a found date is rejected.
            If getDetails Then
                If documentNGrams.DateTime Is Nothing Then
                    Throw New NotImplementedException("Cliver DateTime noch nicht verfügbar.")
                End If
            End If

            If useToken Then
                Return SplitToToken(documentNGrams, clearText)

            End If

            Return SplitToNGrams(documentNGrams, clearText)

        End Function

        <Obsolete("Use GetNGrams with Range Parameter instead.", False)>
        Public Function GetNGrams(filename As String, classId As String, Optional pageCount As Integer = Integer.MaxValue, Optional useToken As Boolean = False, Optional getDetails As Boolean = False, Optional stream As Stream = Nothing, Optional mimeType As String = "", Optional pageStart As Integer = 1) As NGrams
            ' Converts the pageStart and pageCount values of the older signature into a Range,
            ' start first and count second.
            Return GetNGrams(filename, classId, New MELVANIA.Core.Range(pageStart, pageCount), useToken, getDetails, stream, mimeType)
        End Function

        ''' <summary>
        ''' Both GetText variants delegate to Helper.GetText; the file variant passes an empty third
        ''' argument.
        ''' </summary>
        Private Function GetText(filename As String, pageRange As MELVANIA.IRange) As String
            Return Helper.GetText(filename, pageRange, "")
        End Function

        Private Function GetText(stream As Stream, mimeType As String, pageRange As MELVANIA.IRange) As String
            Return Helper.GetText(stream, mimeType, pageRange)
        End Function

        Public Function ExtractText(image As Image, Optional inpDoc As Document = Nothing, Optional getDetails As Boolean = False) As Document
            Dim doc As Document = If(inpDoc, New Document(image))

            Throw New Exception("Kein Tesseract, hier TALDENO OCR Service anbinden!")
        End Function

        ''' <summary>
        ''' Copies the first nGramSize characters; the caller passes a string of exactly that
        ''' length.
        ''' </summary>
        Private Function GetNGram(text As String, nGramSize As Integer) As String
            Dim sbNGram = New StringBuilder()

            For i = 0 To nGramSize - 1
                sbNGram.Append(text(i))
            Next

            Return sbNGram.ToString()
        End Function


        ''' <summary>
        ''' Yields sliding windows of nGramSize characters, or the whole word when it is no longer
        ''' than nGramSize. E.g. "Rechnung" gives Rec, ech, chn, hnu, nun and ung, while "ab" gives
        ''' just "ab".
        ''' </summary>
        Private Iterator Function MakeNGrams(text As String, nGramSize As Integer) As IEnumerable(Of String)

            If text.Length <= nGramSize Then
                Yield text
            Else
                For s = 0 To text.Length - nGramSize
                    Dim ngram = GetNGram(text.Substring(s, nGramSize), nGramSize)
                    If Not ngram Is Nothing Then
                        Yield ngram
                    End If
                Next s
            End If
        End Function
    End Class

End Namespace
