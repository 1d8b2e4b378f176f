' Holds the result types for classification and training, plus a string splitter that reuses one
' array. AccordResult stores one input vector's chosen class together with its per-class
' probabilities and scores. DetermineResult wraps exactly one AccordResult and reads its class,
' probability and score through it, adding timings, an optional document date and error messages.
' TrainResult gathers a Model, n-gram collections and counters, and raises PropertyChanged for
' some of its properties. StringSplitter writes the parts of a split into its shared buffer and
' returns how many it wrote, so callers must read only that many entries.
Imports Accord.MachineLearning
Imports Accord.Statistics
Imports CytaRia.P6.DOCL
Imports Accord.Statistics.Kernels
Imports Accord
Imports Accord.MachineLearning.Performance
Imports Accord.Math
Imports System.Globalization

Namespace P6.DOCL
''' <summary>
''' Marked serializable so it can be persisted together with DetermineResult, which holds one of
''' these as a field.
''' </summary>
<Serializable()>
Public Class AccordResult
    Public Property InputVector As Double()
    Public Property InpVectorNo As Integer

    Public Property ClassIndex As Integer
    Public Property ClassName As String
    Public Property LogLikelihood As Double
    Public Property Score As Double
    Public Property Probability As Double
    Public Property Decision As Integer
    Public Property Scores As Double()
    Public Property Probabilities As Double()
    Public Property Loss As Double
    ''' <summary>
    ''' Builds a multi-line report of the scalar fields followed by one line per class for
    ''' Probabilities and then for Scores; both arrays must be set, because the loops read their
    ''' Count.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim str As String = "InputVectorNo: " & Me.InpVectorNo.ToString & Environment.NewLine
        str = str & "classIndex: " & ClassIndex & Environment.NewLine
        str = str & "className: " & ClassName & Environment.NewLine
        str = str & "logLikelihood: " & LogLikelihood & Environment.NewLine
        str = str & "score: " & Score & Environment.NewLine
        str = str & "Loss: " & Loss & Environment.NewLine
        str = str & "probability: " & Probability & Environment.NewLine
        str = str & "decision: " & Decision & Environment.NewLine

        str = str & "Probabilities in all classes are: " & Environment.NewLine

        ' The loop index is the class index, so the line for class 2 shows Probabilities(2).
        For i As Integer = 0 To Me.Probabilities.Count - 1
            str = str & "Class: " & i & " Probability: " & Me.Probabilities(i).ToString & Environment.NewLine
        Next

        str = str & "Scores in all classes are: " & Environment.NewLine
        For i As Integer = 0 To Me.Scores.Count - 1
            str = str & "Class: " & i & " Score: " & Me.Scores(i).ToString & Environment.NewLine
        Next

        Return str
    End Function

End Class
''' <summary>
''' Only Model, Aborted, DocCount, DocNGrams, GlobalNGrams and NGramsCutted notify; ErrorPctSVM and
''' TimeElapsed change silently.
''' </summary>
Public Class TrainResult
    Implements ComponentModel.INotifyPropertyChanged
    Private _model As Model
    ''' <summary>
    ''' Raises PropertyChanged on every assignment, even when the same Model is assigned again.
    ''' </summary>
    Public Property Model() As Model
        Get
            Return _model
        End Get
        Set(value As Model)
            _model = value
            OnPropertyChanged("Model")
        End Set
    End Property

    Public Property ErrorPctSVM As Double

    Private _aborted As Boolean
    Public Property Aborted() As Boolean
        Get
            Return _aborted
        End Get
        Set(value As Boolean)
            _aborted = value
            OnPropertyChanged("Aborted")
        End Set
    End Property

    Public Property TimeElapsed As String = String.Empty

    Private _doccount As Integer
    Public Property DocCount() As Integer
        Get
            Return _doccount
        End Get
        Set(value As Integer)

            ' Compares by value, so setting DocCount to its current value raises no event.
            If _doccount <> value Then
                _doccount = value
                OnPropertyChanged("DocCount")
            End If
        End Set
    End Property

    Private _docNGrams As List(Of NGrams) = New List(Of NGrams)
    Public Property DocNGrams() As List(Of NGrams)
        Get
            Return _docNGrams
        End Get
        Set(value As List(Of NGrams))
            _docNGrams = value
            OnPropertyChanged("DocNGrams")
        End Set
    End Property

    Private _globalNGrams As NGrams
    Public Property GlobalNGrams() As NGrams
        Get
            Return _globalNGrams
        End Get
        Set(value As NGrams)

            ' Uses a reference comparison: assigning the same NGrams instance is silent, while a
            ' different instance with equal content still raises the event.
            If _globalNGrams IsNot value Then
                _globalNGrams = value
                OnPropertyChanged("GlobalNGrams")
            End If
        End Set
    End Property

    Private _ngramsCutted As NGrams
    Public Property NGramsCutted() As NGrams
        Get
            Return _ngramsCutted
        End Get
        Set(value As NGrams)

            If _ngramsCutted IsNot value Then
                _ngramsCutted = value
                OnPropertyChanged("NGramsCutted")
            End If
        End Set
    End Property

    Public Overrides Function ToString() As String
        MyBase.ToString()

        ' Only the elapsed time and the document count appear in the text; the other properties
        ' are left out.
        Return "Zeit: " & TimeElapsed & vbCrLf & "DocCount: " & DocCount
    End Function

    Public Event PropertyChanged As ComponentModel.PropertyChangedEventHandler Implements ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The setters pass their names explicitly; a call without an argument from inside a property
    ''' would get that property's name through CallerMemberName.
    ''' </summary>
    Public Sub OnPropertyChanged(<Runtime.CompilerServices.CallerMemberName> Optional propertyName As String = Nothing)
        RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
''' <summary>
''' A facade over one AccordResult: the class, probability and score properties read from it
''' directly instead of keeping their own copies.
''' </summary>
<Serializable()>
Public Class DetermineResult

    ''' <summary>
    ''' Returns a result whose only content is the message; the wrapped AccordResult keeps its
    ''' defaults, so ClassIndex is 0, ClassName is Nothing and the probability and score arrays are
    ''' unset.
    ''' </summary>
    Public Shared Function CreateErrorResult(errorStr As String) As DetermineResult
        Dim rslt As DetermineResult = New DetermineResult()
        rslt._errorMessages.Add(errorStr)
        Return rslt
    End Function

    Private _errorMessages As List(Of String) = New List(Of String)()
    ''' <summary>
    ''' The next four properties read straight through to _accordResult, so they show whatever was
    ''' last written to AccordResult.
    ''' </summary>
    Public ReadOnly Property ClassIndex() As Integer
        Get
            Return _accordResult.ClassIndex
        End Get
    End Property
    Public ReadOnly Property ClassName() As String
        Get
            Return _accordResult.ClassName
        End Get
    End Property

    ''' <summary>
    ''' Looks up the probability by the stored class index; with ClassIndex = 1 and Probabilities =
    ''' {0.1, 0.7, 0.2} it returns 0.7, and it needs the array to hold an entry at that index.
    ''' </summary>
    Public ReadOnly Property Probability() As Double
        Get
            Return _accordResult.Probabilities(Me.ClassIndex)
        End Get
    End Property

    ''' <summary>
    ''' Same lookup as Probability but in Scores, so both arrays must be filled for the chosen
    ''' class.
    ''' </summary>
    Public ReadOnly Property Score() As Double
        Get
            Return _accordResult.Scores(Me.ClassIndex)
        End Get
    End Property

    Public Property ErrorMessages() As List(Of String)
        Get
            Return _errorMessages
        End Get
        Set(value As List(Of String))
            _errorMessages = value
        End Set
    End Property

    Private _timeElapsed As String
    Public Property TimeElapsed() As String
        Get
            Return _timeElapsed
        End Get
        Set(value As String)
            _timeElapsed = value
        End Set
    End Property
    Private _tesseractTimeElapsed As String
    Public Property TesseractTimeElapsed() As String
        Get
            Return _tesseractTimeElapsed
        End Get
        Set(value As String)
            _tesseractTimeElapsed = value
        End Set
    End Property


    Private _docDateTime As Nullable(Of Date)
    Public Property DocDateTime() As Nullable(Of Date)
        Get
            Return _docDateTime
        End Get
        Set(value As Nullable(Of Date))
            _docDateTime = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the wrapped array itself, so changes made through it change AccordResult as well.
    ''' </summary>
    Public ReadOnly Property Probabilities() As Double()
        Get
            Return _accordResult.Probabilities
        End Get
    End Property

    Public ReadOnly Property Scores() As Double()
        Get
            Return _accordResult.Scores
        End Get
    End Property

    ''' <summary>
    ''' Created with the instance so AccordResult is never Nothing; callers fill it in through the
    ''' read-only property.
    ''' </summary>
    Private _accordResult As AccordResult = New AccordResult()
    Public ReadOnly Property AccordResult() As AccordResult
        Get
            Return _accordResult
        End Get
    End Property


    ''' <summary>
    ''' Builds a report of class, probability, index, date and score, then per-class probabilities
    ''' and scores, writes it to the debug output and returns it.
    ''' </summary>
    Public Function Print() As String
        Dim ret = String.Empty
        ret &= "ClassName: " & Me.ClassName & vbCrLf
        ' The "R" format with the invariant culture gives a round-trippable number with a dot as
        ' decimal separator, whatever the current culture; the other numbers use the current
        ' culture.
        ret &= "Probability: " & Me.Probability.ToString("R", CultureInfo.InvariantCulture) & vbCrLf
        ret &= "ClassIndex: " & Me.ClassIndex.ToString & vbCrLf
        ' A missing document date prints a fixed placeholder text instead of an empty value.
        If Me.DocDateTime.HasValue Then
            ret &= "Datum: " & Me.DocDateTime.ToString & vbCrLf
        Else
            ret &= "Datum: nicht vorhanden" & vbCrLf
        End If

        ret &= "Score: " & Me.Score.ToString & vbCrLf

        ret = ret & "Probabilities in all classes are: " & Environment.NewLine
        For i As Integer = 0 To Me.Probabilities.Count - 1
            ret = ret & "Class: " & i & " Probability: " & Me.Probabilities(i).ToString & Environment.NewLine
        Next

        ret = ret & "Scores in all classes are: " & Environment.NewLine
        For i As Integer = 0 To Me.Scores.Count - 1
            ret = ret & "Class: " & i & " Score: " & Me.Scores(i).ToString & Environment.NewLine
        Next

        Debug.WriteLine(ret)
        Return ret
    End Function

End Class

''' <summary>
''' Splits strings into a buffer that is allocated once and reused, so repeated splits do not
''' allocate a new array each time.
''' </summary>
Public Class StringSplitter
    ''' <summary>
    ''' Holds the parts of the most recent split at positions 0 to count-1; entries after that may
    ''' still hold parts from earlier calls.
    ''' </summary>
    Public buffer As String()
    Sub New(bufferSize As Integer)
        ReDim buffer(0 To bufferSize - 1)
    End Sub
    ''' <summary>
    ''' Returns the current buffer, which a SafeSplit call may have replaced with a larger array, so
    ''' read it again after each split.
    ''' </summary>
    Public ReadOnly Property Results() As String()
        Get
            Return buffer
        End Get
    End Property

    ''' <summary>
    ''' Scans once, copying the text between separators into the buffer; "a,,b" gives "a", "" and
    ''' "b" and returns 3, while an empty value gives one empty part and returns 1. The buffer must
    ''' hold at least one more slot than the number of separators.
    ''' </summary>
    Public Function Split(value As String, separator As Char) As Integer
        Dim index As Integer = 0
        Dim offset As Integer = 0
        Dim length As Integer = value.Length - 1
        For i As Integer = 0 To length Step 1
            If (value.Chars(i) = separator) Then
                buffer(index) = value.Substring(offset, i - offset)
                index += 1
                offset = i + 1
            End If
        Next
        ' The text after the last separator, or the whole value when there is none, always becomes
        ' the final part.
        buffer(index) = value.Substring(offset, value.Length - offset)
        index += 1
        Return index
    End Function
    'same as above but resizes the buffer when the buffer is overflown
    Public Function SafeSplit(value As String, separator As Char) As Integer
        ' Before each write, doubles the buffer when it is full; with size 2 and "a,b,c" the third
        ' part finds the buffer full, it grows to 4, and the call returns 3.
        Dim index As Integer = 0
        Dim offset As Integer = 0
        Dim length As Integer = value.Length - 1
        For i As Integer = 0 To length Step 1
            If (value.Chars(i) = separator) Then
                If (buffer.Length = index) Then
                    Array.Resize(buffer, buffer.Length * 2)
                End If
                buffer(index) = value.Substring(offset, i - offset)
                index += 1
                offset = i + 1
            End If
        Next
        If (buffer.Length = index) Then
            Array.Resize(buffer, buffer.Length * 2)
        End If
        buffer(index) = value.Substring(offset, value.Length - offset)
        ' Returns index + 1 instead of incrementing first, which gives the same count as Split.
        Return index + 1
    End Function
    'This one allows the usage of string as separator
    Public Function Split(value As String, separator As String) As Integer
        Dim index As Integer = 0
        Dim offset As Integer = 0
        Dim lmt As Integer = value.Length - separator.Length
        Dim length As Integer = lmt

        For i As Integer = 0 To length Step 1
            Dim found As Boolean = True
            For j As Integer = 0 To separator.Length - 1 Step 1
                ' The outer loop bound keeps i + j inside the value for the whole separator, so
                ' this check only guards the end of the string.
                If (j + i = value.Length) Then
                    Exit For
                End If
                If (value(i + j) <> separator(j)) Then
                    found = False
                    Exit For
                End If
            Next
            If (found) Then
                ' The length works out to i - offset: the text from the end of the previous
                ' separator up to the start of this one.
                buffer(index) = value.Substring(offset, i + separator.Length - offset - separator.Length)
                index += 1
                offset = i + separator.Length
                ' Together with the loop's own step this moves i past the whole separator, so
                ' overlapping matches are not counted; "a:::b" with "::" gives "a" and ":b".
                i += separator.Length - 1
            End If
        Next
        buffer(index) = value.Substring(offset, value.Length - offset)
        Return index + 1
    End Function
    ''' <summary>
    ''' The string-separator split with buffer doubling before each write, so the separator count
    ''' may exceed the starting buffer size.
    ''' </summary>
    Public Function SafeSplit(value As String, separator As String) As Integer
        Dim index As Integer = 0
        Dim offset As Integer = 0
        Dim lmt As Integer = value.Length - separator.Length
        Dim length As Integer = lmt
        For i As Integer = 0 To length Step 1
            Dim found As Boolean = True
            For j As Integer = 0 To separator.Length - 1 Step 1
                If (j + i = value.Length) Then
                    Exit For
                End If
                If (value(i + j) <> separator(j)) Then
                    found = False
                    Exit For
                End If
            Next
            If (found) Then
                If (buffer.Length = index) Then
                    Array.Resize(buffer, buffer.Length * 2)
                End If
                buffer(index) = value.Substring(offset, i + separator.Length - offset - separator.Length)
                index += 1
                offset = i + separator.Length
                i += separator.Length - 1
            End If
        Next
        If (buffer.Length = index) Then
            Array.Resize(buffer, buffer.Length * 2)
        End If
        buffer(index) = value.Substring(offset, value.Length - offset)
        Return index + 1
    End Function
    ''' <summary>
    ''' A character counts as a separator when it equals any element of separators; "a;b,c" with
    ''' {";", ","} gives three parts.
    ''' </summary>
    Public Function Split(value As String, separators As Char()) As Integer
        Dim index As Integer = 0
        Dim offset As Integer = 0
        Dim length As Integer = value.Length - 1
        For i As Integer = 0 To length Step 1
            Dim found As Boolean = False
            For j As Integer = 0 To separators.Length - 1 Step 1
                If (value.Chars(i) = separators(j)) Then
                    found = True
                    Exit For
                End If
            Next
            If (found) Then
                buffer(index) = value.Substring(offset, i - offset)
                index += 1
                offset = i + 1
            End If
        Next
        buffer(index) = value.Substring(offset, value.Length - offset)
        index += 1
        Return index
    End Function
    ''' <summary>
    ''' Same matching as the char-array Split, doubling the buffer before any write that would not
    ''' fit.
    ''' </summary>
    Public Function SafeSplit(value As String, separators As Char()) As Integer
        Dim index As Integer = 0
        Dim offset As Integer = 0
        Dim length As Integer = value.Length - 1
        For i As Integer = 0 To length Step 1
            Dim found As Boolean = False
            For j As Integer = 0 To separators.Length - 1 Step 1
                If (value.Chars(i) = separators(j)) Then
                    found = True
                    Exit For
                End If
            Next
            If (found) Then
                If (buffer.Length = index) Then
                    Array.Resize(buffer, buffer.Length * 2)
                End If
                buffer(index) = value.Substring(offset, i - offset)
                index += 1
                offset = i + 1
            End If
        Next
        If (buffer.Length = index) Then
            Array.Resize(buffer, buffer.Length * 2)
        End If
        buffer(index) = value.Substring(offset, value.Length - offset)
        index += 1
        Return index
    End Function
    ''' <summary>
    ''' With RemoveEmptyEntries, parts of length zero are not written and do not count, though
    ''' offset still moves past each separator; "a,,b" then gives 2 parts and an empty value gives
    ''' 0.
    ''' </summary>
    Public Function Split(value As String, separator As Char, options As StringSplitOptions) As Integer
        Dim index As Integer = 0
        Dim offset As Integer = 0
        Dim length As Integer = value.Length - 1
        For i As Integer = 0 To length Step 1
            If (value.Chars(i) = separator) Then
                ' i - offset is the length of the part about to be written, so zero means two
                ' adjacent separators or a separator at the start.
                If (options = StringSplitOptions.None OrElse i - offset > 0) Then
                    buffer(index) = value.Substring(offset, i - offset)
                    index += 1
                End If
                offset = i + 1
            End If
        Next
        'StringSplitOptions.RemoveEmptyEntries
        If (options = StringSplitOptions.None OrElse value.Length - offset > 0) Then
            buffer(index) = value.Substring(offset, value.Length - offset)
            index += 1
        End If

        Return index
    End Function
    ''' <summary>
    ''' Same filtering as the Split with options; the buffer only grows when a part is actually
    ''' written, so skipped empty parts never trigger a resize.
    ''' </summary>
    Public Function SafeSplit(value As String, separator As Char, options As StringSplitOptions) As Integer
        Dim index As Integer = 0
        Dim offset As Integer = 0
        Dim length As Integer = value.Length - 1
        For i As Integer = 0 To length Step 1
            If (value.Chars(i) = separator) Then
                If (options = StringSplitOptions.None OrElse i - offset > 0) Then
                    If (buffer.Length = index) Then
                        Array.Resize(buffer, buffer.Length * 2)
                    End If
                    buffer(index) = value.Substring(offset, i - offset)
                    index += 1
                End If
                offset = i + 1
            End If
        Next
        'StringSplitOptions.RemoveEmptyEntries
        If (options = StringSplitOptions.None OrElse value.Length - offset > 0) Then
            If (buffer.Length = index) Then
                Array.Resize(buffer, buffer.Length * 2)
            End If
            buffer(index) = value.Substring(offset, value.Length - offset)
            index += 1
        End If
        Return index
    End Function
    ''' <summary>
    ''' Combines the string-separator matching with empty-part filtering; ",,a,,,,b" with ",," and
    ''' RemoveEmptyEntries gives "a" and "b".
    ''' </summary>
    Public Function Split(value As String, separator As String, options As StringSplitOptions) As Integer
        Dim index As Integer = 0
        Dim offset As Integer = 0
        Dim lmt As Integer = value.Length - separator.Length
        Dim length As Integer = lmt
        For i As Integer = 0 To length Step 1
            Dim found As Boolean = True
            For j As Integer = 0 To separator.Length - 1 Step 1
                If (j + i = value.Length) Then
                    Exit For
                End If
                If (value(i + j) <> separator(j)) Then
                    found = False
                    Exit For
                End If
            Next
            If (found) Then
                ' This expression is i - offset, the length of the part before this match; zero
                ' means the separator came right after the previous one or at the start.
                If (options = StringSplitOptions.None OrElse i + separator.Length - offset - separator.Length > 0) Then
                    buffer(index) = value.Substring(offset, i + separator.Length - offset - separator.Length)
                    index += 1
                End If
                offset = i + separator.Length
                i += separator.Length - 1
            End If
        Next
        If (options = StringSplitOptions.None OrElse value.Length - offset > 0) Then
            buffer(index) = value.Substring(offset, value.Length - offset)
            index += 1
        End If
        Return index
    End Function
    ''' <summary>
    ''' String-separator split with empty-part filtering and buffer doubling before each write.
    ''' </summary>
    Public Function SafeSplit(value As String, separator As String, options As StringSplitOptions) As Integer
        Dim index As Integer = 0
        Dim offset As Integer = 0
        Dim lmt As Integer = value.Length - separator.Length
        Dim length As Integer = lmt
        For i As Integer = 0 To length Step 1
            Dim found As Boolean = True
            For j As Integer = 0 To separator.Length - 1 Step 1
                If (j + i = value.Length) Then
                    Exit For
                End If
                If (value(i + j) <> separator(j)) Then
                    found = False
                    Exit For
                End If
            Next
            If (found) Then
                If (options = StringSplitOptions.None OrElse i + separator.Length - offset - separator.Length > 0) Then
                    If (buffer.Length = index) Then
                        Array.Resize(buffer, buffer.Length * 2)
                    End If
                    buffer(index) = value.Substring(offset, i + separator.Length - offset - separator.Length)
                    index += 1
                End If
                offset = i + separator.Length
                i += separator.Length - 1
            End If
        Next
        If (options = StringSplitOptions.None OrElse value.Length - offset > 0) Then
            If (buffer.Length = index) Then
                Array.Resize(buffer, buffer.Length * 2)
            End If
            buffer(index) = value.Substring(offset, value.Length - offset)
            index += 1
        End If
        Return index
    End Function
    ''' <summary>
    ''' Char-array matching with empty-part filtering; " a  b " with {" "} and RemoveEmptyEntries
    ''' gives "a" and "b" and returns 2.
    ''' </summary>
    Public Function Split(value As String, separators As Char(), options As StringSplitOptions) As Integer
        Dim index As Integer = 0
        Dim offset As Integer = 0
        Dim length As Integer = value.Length - 1
        For i As Integer = 0 To length Step 1
            Dim found As Boolean = False
            For j As Integer = 0 To separators.Length - 1 Step 1
                If (value.Chars(i) = separators(j)) Then
                    found = True
                    Exit For
                End If
            Next
            If (found) Then
                If (options = StringSplitOptions.None OrElse i - offset > 0) Then
                    buffer(index) = value.Substring(offset, i - offset)
                    index += 1
                End If
                offset = i + 1
            End If
        Next
        If (options = StringSplitOptions.None OrElse value.Length - offset > 0) Then
            buffer(index) = value.Substring(offset, value.Length - offset)
            index += 1
        End If
        Return index
    End Function
    ''' <summary>
    ''' Char-array matching with empty-part filtering, growing the buffer only for parts that are
    ''' kept.
    ''' </summary>
    Public Function SafeSplit(value As String, separators As Char(), options As StringSplitOptions) As Integer
        Dim index As Integer = 0
        Dim offset As Integer = 0
        Dim length As Integer = value.Length - 1
        For i As Integer = 0 To length Step 1
            Dim found As Boolean = False
            For j As Integer = 0 To separators.Length - 1 Step 1
                If (value.Chars(i) = separators(j)) Then
                    found = True
                    Exit For
                End If
            Next
            If (found) Then
                If (options = StringSplitOptions.None OrElse i - offset > 0) Then
                    If (buffer.Length = index) Then
                        Array.Resize(buffer, buffer.Length * 2)
                    End If
                    buffer(index) = value.Substring(offset, i - offset)
                    index += 1
                End If
                offset = i + 1
            End If
        Next
        If (options = StringSplitOptions.None OrElse value.Length - offset > 0) Then
            If (buffer.Length = index) Then
                Array.Resize(buffer, buffer.Length * 2)
            End If
            buffer(index) = value.Substring(offset, value.Length - offset)
            index += 1
        End If
        Return index
    End Function
End Class
End Namespace
