' Manages a classifier: its descriptive data, an ordered label list and a linear multiclass
' support vector machine from Accord.NET, plus n-gram frequency tables used as input features.
' SetLabels turns labels into DocType entries numbered from 1, and GetTypeByClassIndex maps a
' class index back to its ValueID. The machine moves in and out as bytes, streams or files through
' Accord.IO.Serializer. NGrams counts n-grams normalized by Helper.ToLowerFast and prunes entries
' by frequency. GenerateFeatureVector lays out a document's counts by the sorted keys of a global
' table, the same order GlobalNGramsToString writes.
Imports System.ComponentModel
Imports Accord.IO
Imports Accord.MachineLearning.VectorMachines.Learning
Imports Accord.MachineLearning.VectorMachines
Imports Accord.Statistics.Kernels

Namespace P6.DOCL
''' <summary>
''' Setters of the descriptive properties raise PropertyChanged with their own property name so
''' bound views refresh; the MCSVMachine setter raises nothing.
''' </summary>
Public Class Model
    Implements INotifyPropertyChanged
    Private _id As String
    Public Property ID As String
        Get
            Return Me._id
        End Get
        Set(ByVal value As String)
            Me._id = value
            Me.OnPropertyChanged("ID")
        End Set
    End Property

    Private _name As String
    Public Property Name() As String
        Get
            Return Me._name
        End Get

        Set(ByVal value As String)
            Me._name = value
            Me.OnPropertyChanged("Name")
        End Set
    End Property


    Private _desc As String
    Public Property Description As String
        Get
            Return Me._desc
        End Get
        Set(ByVal value As String)
            Me._desc = value
            Me.OnPropertyChanged("Description")
        End Set
    End Property


    Private _cla As String
    Public Property [Class]() As String
        Get
            Return Me._cla
        End Get
        Set(ByVal value As String)
            Me._cla = value
            Me.OnPropertyChanged("Class")
        End Set
    End Property
    ''' <summary>
    ''' Initialized here so the parameterless constructor still yields an empty list; the other
    ''' constructor replaces it.
    ''' </summary>
    Private _docTypeList As New Data.DocTypeList
    Public Property DocTypeList() As Data.DocTypeList
        Get
            Return Me._docTypeList
        End Get
        Set(ByVal value As Data.DocTypeList)
            Me._docTypeList = value
            Me.OnPropertyChanged("DocTypeList")
        End Set
    End Property

    Public Enum StatusType
        NotModified
        Modified
        Blank
    End Enum
    Private _status As StatusType
    Public Property Status As StatusType
        Get
            Return Me._status
        End Get
        Set(ByVal value As StatusType)
            Me._status = value
            Me.OnPropertyChanged("Status")
        End Set
    End Property
    ''' <summary>
    ''' Global n-gram table; GlobalNGramsToString writes its keys in sorted order.
    ''' </summary>
    Property SVM_Schema_GlobalNGrams As New NGrams("global", "global")


    Private _machine As Accord.MachineLearning.VectorMachines.MulticlassSupportVectorMachine(Of Linear)
    Public Property MCSVMachine As Accord.MachineLearning.VectorMachines.MulticlassSupportVectorMachine(Of Linear)
        Get
            Return Me._machine
        End Get
        Set(ByVal value As Accord.MachineLearning.VectorMachines.MulticlassSupportVectorMachine(Of Linear))
            Me._machine = value
        End Set
    End Property
    Property Labels As List(Of String)

    Public Property Classifier As AccordClassifier
    ''' <summary>
    ''' A key missing from the Hashtable yields Nothing, which CInt turns into 0 rather than
    ''' failing.
    ''' </summary>
    Private Function GetClassIndexByType(type As String, hashTable As Hashtable) As Integer
        Return CInt(hashTable(type))

    End Function
    Private Function IsGlatt(number As Double) As Boolean
        If number Mod 1 = 0 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Whole numbers get ".0" appended so they still read as doubles, e.g. 3 becomes "3.0" while
    ''' 2.5 stays "2.5"; invariant culture keeps the decimal point a dot.
    ''' </summary>
    Private Function DoubleToString(number As Double) As String
        Dim roundTripFormat As String = "R"

        If IsGlatt(number) Then
            Return number.ToString(roundTripFormat, System.Globalization.CultureInfo.InvariantCulture) & ".0"
        Else
            Return number.ToString(roundTripFormat, System.Globalization.CultureInfo.InvariantCulture)
        End If
    End Function

    ''' <summary>
    ''' Linear scan that returns the first DocType with a matching index, or an empty string when
    ''' none matches, e.g. for index 0, since SetLabels numbers from 1.
    ''' </summary>
    Public Function GetTypeByClassIndex(classIndex) As String
        Dim res As String = String.Empty
        For Each dt As Data.DocType In DocTypeList
            If dt.ClassIndex = classIndex Then
                Return dt.ValueID
            End If
        Next
        Return res
    End Function

    Public Function GetLabels() As List(Of String)
        Dim res As New List(Of String)
        For Each dt As Data.DocType In _docTypeList
            res.Add(dt.ValueID)
        Next
        Return res
    End Function
    ''' <summary>
    ''' Numbers labels in list order from 1, so ["a","b"] gives a=1 and b=2. The existing
    ''' DocTypeList is cleared in place, so any Model sharing that instance through Clone or Copy
    ''' sees the change, and the caller's list object itself becomes Labels.
    ''' </summary>
    Public Sub SetLabels(labels As List(Of String))
        Me._docTypeList.Clear()
        Dim i As Integer = 1
        For Each label In labels
            Dim dt As New Data.DocType
            dt.ValueID = label
            dt.ClassIndex = i
            Me._docTypeList.Add(dt)
            i += 1
        Next
        Me.Labels = labels
    End Sub


    Public Sub SetMachineModell(machinemodel As Accord.MachineLearning.VectorMachines.MulticlassSupportVectorMachine(Of Linear))
        Me.MCSVMachine = machinemodel
    End Sub
    Public Sub SetMachineModell(modelStream As IO.Stream)
        Me.MCSVMachine = Accord.IO.Serializer.Load(Of MulticlassSupportVectorMachine(Of Linear))(modelStream)
    End Sub
    ''' <summary>
    ''' Produces bytes that BytesToMachineModel can turn back into a machine.
    ''' </summary>
    Public Function MachineModelToBytes() As Byte()
        Dim bytes As Byte()
        Using stream = New IO.MemoryStream()

            Using reader = New IO.StreamReader(stream)
                Accord.IO.Serializer.Save(Of MulticlassSupportVectorMachine(Of Linear))(MCSVMachine, stream)
                bytes = stream.ToArray
            End Using
        End Using
        Return bytes
    End Function
    Public Function ToStream() As IO.MemoryStream
        Dim ms As New IO.MemoryStream
        Accord.IO.Serializer.Save(MCSVMachine, ms)
        ' Rewound to the start so the caller can read it at once, e.g. by passing it to
        ' SetMachineModell; the caller owns and disposes the stream.
        ms.Position = 0
        Return ms
    End Function
    ''' <summary>
    ''' Only returns the machine and leaves MCSVMachine untouched; null or empty input gives
    ''' Nothing.
    ''' </summary>
    Public Function BytesToMachineModel(bytes As Byte()) As Accord.MachineLearning.VectorMachines.MulticlassSupportVectorMachine(Of Linear)
        If bytes IsNot Nothing AndAlso bytes.Length > 0 Then
            Using stream = New IO.MemoryStream(bytes)
                Return Accord.IO.Serializer.Load(Of MulticlassSupportVectorMachine(Of Linear))(stream)
            End Using
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Joins directory and file name with a backslash; nothing is written while no machine is set.
    ''' </summary>
    Public Sub SaveToFile(localdir As String, filename As String)
        If Not localdir.EndsWith("\") Then
            localdir = localdir & "\"
            SaveToFile(localdir, filename)
        End If
        If MCSVMachine IsNot Nothing Then Accord.IO.Serializer.Save(MCSVMachine, localdir & filename)

    End Sub
    Public Sub SaveToFile(path As String)

        If MCSVMachine IsNot Nothing Then Accord.IO.Serializer.Save(MCSVMachine, path)
    End Sub
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Sub OnPropertyChanged(<Runtime.CompilerServices.CallerMemberName()> Optional propertyName As String = Nothing)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
    ''' <summary>
    ''' Clone blanks the ID while Copy keeps it; both hand over the same DocTypeList instance, and
    ''' neither carries the machine, labels, status or n-grams.
    ''' </summary>
    Public Function Clone() As Model
        Return New Model(String.Empty, Name, Description, [Class], DocTypeList)
    End Function
    Public Function Copy() As Model

        Return New Model(ID, Name, Description, [Class], DocTypeList)

    End Function
    Public Sub New()

        Me.Labels = New List(Of String)
    End Sub
    ''' <summary>
    ''' Assigning through the properties raises PropertyChanged during construction, before anyone
    ''' can have subscribed; a missing DocTypeList becomes an empty one.
    ''' </summary>
    Public Sub New(id As String, name As String, desc As String, [class] As String, Optional dtl As Data.DocTypeList = Nothing, Optional schema_str As String = "", Optional svm_model_str As String = "")


        Me.Labels = New List(Of String)
        Me.ID = id

        Me.Name = name
        Me.Description = desc
        Me.Class = [class]
        If dtl IsNot Nothing Then
            Me.DocTypeList = dtl
        Else
            Me.DocTypeList = New Data.DocTypeList
        End If

    End Sub

    ''' <summary>
    ''' Writes one key per line with counts dropped; it uses the same ordering by key as
    ''' GenerateFeatureVector, so line n names the feature at vector position n.
    ''' </summary>
    Public Function GlobalNGramsToString() As String
        Dim orddic = From key In SVM_Schema_GlobalNGrams.NGramsDic Order By key.Key Select key
        Dim sortedNGrams As List(Of KeyValuePair(Of String, Integer)) = orddic.ToList
        Dim res As New Text.StringBuilder

        For Each kvp As KeyValuePair(Of String, Integer) In sortedNGrams
            res.AppendLine(kvp.Key.ToString)
        Next
        Return res.ToString
    End Function
End Class

<Serializable> _
Public Class NGrams
    Public Property Doc As Document
    Public Property NGramsDic As New Concurrent.ConcurrentDictionary(Of String, Integer)
    Public Property id As String = String.Empty
    Public Property classId As String = String.Empty
    Public Property [DateTime] As Date?

    Public Sub New(nGramId As String, classId As String)
        id = nGramId
        Me.classId = classId
    End Sub

    Public Function GetId() As String
        Return id
    End Function

    Public Function GetClassId() As String

        Return classId
    End Function

    ''' <summary>
    ''' A freq of -1 counts one occurrence; any other value is added, so an n-gram at 3 with freq 2
    ''' ends at 5, and a new n-gram starts at 1 or at freq.
    ''' </summary>
    Public Sub AddNGram(ngram As String, Optional freq As Integer = -1)

        ngram = Helper.ToLowerFast(ngram)
        Dim iFreq As New Integer
        If NGramsDic.TryGetValue(ngram, iFreq) Then
            If freq = -1 Then
                NGramsDic(ngram) = iFreq + 1
            Else
                NGramsDic(ngram) = iFreq + freq

            End If

        Else
            If freq = -1 Then
                NGramsDic.TryAdd(ngram, 1)
            Else
                NGramsDic.TryAdd(ngram, freq)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The argument is the percentage of entries to keep: with 10 entries and 30, keepCount is 3,
    ''' so the 7 lowest-count entries are removed. CInt rounds half to even, so 5 entries at 50 keep
    ''' 2.
    ''' </summary>
    Public Sub CutSimple(cutPct As Integer)
        Console.WriteLine("nGram Count: " & NGramsDic.Count)
        Dim mmi = GetMinMaxInfo()
        Dim toCut As New List(Of KeyValuePair(Of String, Integer))

        Dim cutCount = NGramsDic.Count
        Dim keepCount As Integer = CInt(NGramsDic.Count * cutPct / 100)
        Dim deleteCount As Integer = NGramsDic.Count - keepCount
        Dim ctr As Integer = 1

        For Each kvp In From key In NGramsDic Order By key.Value
            If ctr <= deleteCount Then toCut.Add(kvp)
            ctr += 1
        Next
        For Each kvp In toCut
            Dim dummy As Integer = 0
            NGramsDic.TryRemove(kvp.Key, dummy)

        Next
        Console.WriteLine("Abgeschnitten: " & toCut.Count & " Rest: " & NGramsDic.Count)

    End Sub
    ''' <summary>
    ''' Entries whose counts lie outside lo..hi are removed, with both bounds kept; a key that can
    ''' no longer be removed raises an exception.
    ''' </summary>
    Public Sub CutAbsolute(loCutAbs As Integer, hiCutAbs As Integer)
        Dim cutThis = (From pair As KeyValuePair(Of String, Integer) In NGramsDic Where pair.Value < loCutAbs OrElse pair.Value > hiCutAbs Select pair.Key).ToList

        For Each key In cutThis
            Dim val As Integer = 0

            Dim success As Boolean = NGramsDic.TryRemove(key, val)
            If Not success Then Throw New Exception
        Next
        Console.WriteLine("Abgeschnitten: " & cutThis.Count & " Rest: " & NGramsDic.Count)
    End Sub

    ''' <summary>
    ''' Percentages are applied to the observed count range: with min 2, max 102, low 10 and high
    ''' 90, the bounds become 12 and 92, and only counts from 12 to 92 remain.
    ''' </summary>
    Public Sub Cut(lowPercentage As Integer, highPercentage As Integer)
        Dim mmBounds = GetValueBounds()
        Dim diff As Integer = mmBounds.Max - mmBounds.Min
        Dim lowCutAbs As Integer = CInt(diff * lowPercentage / 100 + mmBounds.Min)
        Dim highCutAbs As Integer = CInt(diff * highPercentage / 100 + mmBounds.Min)

        Dim cutThis = (From pair As KeyValuePair(Of String, Integer) In NGramsDic Where pair.Value < lowCutAbs OrElse pair.Value > highCutAbs Select pair.Key).ToList

        Dim cutCount As Integer = cutThis.Count
        Dim val As Integer = 0
        For Each key In cutThis
            Dim success As Boolean = NGramsDic.TryRemove(key, val)
            If Not success Then Throw New Exception
        Next

    End Sub

    Public Function GetNGramCount() As Integer
        Return NGramsDic.Count
    End Function

    ''' <summary>
    ''' Min starts at 100000 and Max at 0, so on an empty table these starting values are returned
    ''' unchanged.
    ''' </summary>
    Private Function GetValueBounds() As MinMax
        Dim res As New MinMax
        res.Max = 0
        res.Min = 100000
        For Each ngramkvp As KeyValuePair(Of String, Integer) In NGramsDic
            Dim freq = ngramkvp.Value
            If freq > res.Max Then res.Max = freq
            If freq < res.Min Then res.Min = freq
        Next
        Return res
    End Function
    ''' <summary>
    ''' The result starts from whatever values a new MinMaxInfo holds and folds every count into
    ''' them with Math.Max and Math.Min.
    ''' </summary>
    Private Function GetMinMaxInfo() As Data.MinMaxInfo
        Dim res As New Data.MinMaxInfo
        For Each ngramkvp As KeyValuePair(Of String, Integer) In NGramsDic
            Dim freq = ngramkvp.Value
            res.Max = Math.Max(res.Max, freq)
            res.Min = Math.Min(res.Min, freq)

        Next
        Return res
    End Function
    ''' <summary>
    ''' The vector has one slot per global key in sorted order and holds this table's count for it,
    ''' or 0 when absent; keys not in the global table are ignored. Global {"ab","cd","ef"} with
    ''' local {"cd":4,"zz":1} gives [0,4,0].
    ''' </summary>
    Public Function GenerateFeatureVector(globalNgrams As NGrams) As Double()
        Dim vector(globalNgrams.GetNGramCount - 1) As Double
        Dim iVecPos As Integer = 0
        For Each kvp In (From key In globalNgrams.NGramsDic Order By key.Key Select key).ToList

            Dim iFreq As Integer = 0
            NGramsDic.TryGetValue(kvp.Key, iFreq)
            vector(iVecPos) = iFreq
            iVecPos += 1
        Next
        Return vector
    End Function

End Class

End Namespace
