' Trains a multiclass linear support vector machine that classifies documents by their n-gram
' counts. Each document's n-grams sit in DocumentsNgrams, and GlobalNgrams holds the shared
' vocabulary. Training turns each document into a feature vector over GlobalNgrams, so
' CutGlobalTop must run before TrainSVMMachine for the pruned vocabulary to take effect. Training
' stores the learned machine, a result per document, the decisions and the zero-one error in
' fields exposed through read-only properties.
Imports System.Collections.Concurrent

Imports Accord
Imports Accord.Statistics
Imports Accord.Statistics.Models.Regression.Fitting
Imports Accord.Statistics.Analysis
Imports Accord.MachineLearning.VectorMachines
Imports Accord.MachineLearning.VectorMachines.Learning
Imports Accord.MachineLearning
Imports Accord.Statistics.Kernels
Imports Accord.Math.Optimization.Losses
Imports CytaRia.P6.DOCL.Data

Namespace P6.DOCL
Public Class AccordClassifier

    Public Event StatusUpdateEvent As EventHandler(Of StatusUpdateEventArgs)

    Public Property GlobalNgrams As New NGrams("global", "global")

    Public Property DocumentsNgrams As New List(Of NGrams)


    Private _machine As MulticlassSupportVectorMachine(Of Linear)
    Private _decisions() As Integer
    Private _probabilities()() As Double
    Private _scores() As Double
    Private _trainResults As List(Of AccordResult)
    Private _nl As Integer = 0
    Private _errorCode As Double

    Public ReadOnly Property Machine As MulticlassSupportVectorMachine(Of Linear)
        Get
            Return _machine
        End Get

    End Property

    Public ReadOnly Property Decisions As Integer()
        Get
            Return _decisions
        End Get

    End Property

    Public ReadOnly Property Probabilities As Double()()
        Get
            Return _probabilities
        End Get

    End Property

    Public ReadOnly Property Scores As Double()
        Get
            Return _scores
        End Get

    End Property

    Public ReadOnly Property TrainResults As List(Of AccordResult)
        Get
            Return _trainResults
        End Get

    End Property

    Public ReadOnly Property ErrorCode As Double
        Get
            Return _errorCode
        End Get

    End Property

    Protected Sub OnStatusUpdate(e As StatusUpdateEventArgs)
        RaiseEvent StatusUpdateEvent(Me, e)
    End Sub

    ''' <summary>
    ''' Counts the documents that contain the n-gram at least once, not how often it occurs, with
    ''' the number of documents as the denominator; TryGetValue leaves count at zero when a document
    ''' lacks the n-gram.
    ''' </summary>
    Private Function GetAbsoluteFreqency(ngram As String) As Frequency
        Dim f As Frequency = New Frequency()
        f.Denumerator = Me.DocumentsNgrams.Count

        For i = 0 To Me.DocumentsNgrams.Count - 1

            Dim count As Integer = 0
            Me.DocumentsNgrams(i).NGramsDic.TryGetValue(ngram, count)

            If count > 0 Then
                f.Numerator += 1
            End If

        Next

        Return f
    End Function

    ''' <summary>
    ''' Drops vocabulary n-grams found in more than cutPct percent of documents, or in every
    ''' document. With 10 documents and cutPct 80, an n-gram in 9 documents gives 90 and is removed,
    ''' while one in 8 gives 80 and stays.
    ''' </summary>
    Public Sub CutGlobalTop(cutPct As Integer)

        For Each feature In Me.GlobalNgrams.NGramsDic
            Dim Pct As Double = 0
            Dim absFreq = GetAbsoluteFreqency(feature.Key)
            Pct = absFreq.Numerator / absFreq.Denumerator * 100

            If Pct > cutPct OrElse Pct = 100 Then
                Dim c = 0

                Me.GlobalNgrams.NGramsDic.TryRemove(feature.Key, c)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Returns the share of training documents the trained machine misclassifies.
    ''' </summary>
    Public Function TrainSVMMachine(doctypeList As DocTypeList) As Double

        ' A multiclass machine needs at least two classes, so smaller lists are rejected before
        ' any work is done.
        If doctypeList.Count < 2 Then
            Throw New Exception("Zuwenig Klassen definiert. (Klassenanzahl < 2.)  ")
        End If

        Dim docIndex As Integer = 0

        Dim inputs(0 To Me.DocumentsNgrams.Count - 1)() As Double

        Dim outputs(0 To Me.DocumentsNgrams.Count - 1) As Integer

        For Each document In Me.DocumentsNgrams

            ' All vectors are built against the same GlobalNgrams, so each position means the same
            ' n-gram in every row.
            inputs(docIndex) = document.GenerateFeatureVector(Me.GlobalNgrams)

            ' Class ids serve as labels, and decisions are later used as positions in doctypeList,
            ' so ids must match list positions starting at 0.
            outputs(docIndex) = CInt(document.GetClassId())

            docIndex = docIndex + 1
        Next

        Debug.WriteLine("Matrix Count: " & inputs.Count)

        ' Each class pair is learned by dual coordinate descent with L2 loss; Complexity 1000
        ' penalises training errors heavily, and the tolerance of 0.00001 sets when the optimiser
        ' stops.
        Dim mlsvm As New Accord.MachineLearning.VectorMachines.Learning.MulticlassSupportVectorLearning(Of Kernels.Linear) With {
            .Learner = Function(param) New LinearDualCoordinateDescent() With {.Loss = Accord.MachineLearning.VectorMachines.Learning.Loss.L2,
               .Complexity = 1000,
               .Tolerance = 0.00001}
               }

        _nl = outputs.GetLength(0)

        _machine = mlsvm.Learn(inputs, outputs)

        ' One loss is computed for the whole training set and copied into every per-document
        ' result.
        Dim loss As Double = New ZeroOneLoss(outputs.ToArray()).Loss(_machine.Decide(inputs))

        _trainResults = New List(Of AccordResult)
        Dim trainResult As AccordResult

        For i As Integer = 0 To inputs.Count - 1
            trainResult = New AccordResult
            trainResult.InpVectorNo = i
            Dim inputVector As Double() = inputs(i)
            trainResult.InputVector = inputVector
            trainResult.Decision = _machine.Decide(inputVector)
            trainResult.ClassIndex = doctypeList.Item(trainResult.Decision).ClassIndex
            trainResult.ClassName = doctypeList.Item(trainResult.Decision).ValueID
            trainResult.Score = _machine.Score(inputVector)
            trainResult.Scores = _machine.Scores(inputVector)
            trainResult.Probabilities = _machine.Probabilities(inputVector)
            ' Picks the probability at the decided class's ClassIndex from the per-class
            ' probability array.
            trainResult.Probability = trainResult.Probabilities(trainResult.ClassIndex)
            trainResult.LogLikelihood = _machine.LogLikelihood(inputVector)
            trainResult.Loss = loss

            Me.TrainResults.Add(trainResult)
        Next
        _trainResults = TrainResults

        _decisions = _machine.Decide(inputs)
        ' Zero-one loss is the fraction of wrong decisions: 3 wrong out of 20 documents gives
        ' 0.15.
        _errorCode = New ZeroOneLoss(outputs).Loss(_decisions)

        Return _errorCode

    End Function


    ''' <summary>
    ''' Scales each feature column by its largest value over all rows, so column values 2, 4 and 8
    ''' become 0.25, 0.5 and 1. Column count comes from the first row, so every row must be at least
    ''' that long.
    ''' </summary>
    Private Sub Normalize(ByRef featureMatrix As Double()())

        For i As Integer = 0 To featureMatrix(0).GetLength(0) - 1
            Dim max As Double = 0

            For j As Integer = 0 To featureMatrix.GetLength(0) - 1

                If featureMatrix(j)(i) > max Then
                    max = featureMatrix(j)(i)
                End If

            Next

            For k As Integer = 0 To featureMatrix.GetLength(0) - 1
                featureMatrix(k)(i) = featureMatrix(k)(i) / max
            Next
        Next

    End Sub

End Class
End Namespace
