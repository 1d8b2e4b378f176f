' Holds a workflow's data: a ContextData per context name, each keeping Records by Integer index
' plus a CurrentRecord, and a separate WFVariables document. Callers create contexts with
' GetOrCreateContextData, fill them with AddRecord and set CurrentRecord. Document and MainRow
' then resolve a params string, "context" or "context;index", to a record's ModelDocument and its
' main view row. Without params, the first context enumerated is read through its CurrentRecord.
Namespace WorkflowInterop
  Public Class WorkflowDataEnvironment

    ''' <summary>
    ''' Keys use the default string comparer, so context names match case-sensitively; a Nothing key
    ''' throws ArgumentNullException from ContainsKey or Item.
    ''' </summary>
    Private _contextData As New Dictionary(Of String, ContextData)
    Private _WFVariables As ObroFen.Data.Specialized.ModelDocument

    ''' <summary>
    ''' An existing context is returned as stored, so a later maintablename is ignored; only the
    ''' first call for a context sets it.
    ''' </summary>
    Public Function GetOrCreateContextData(context As String, maintablename As String) As ContextData
      If Not _contextData.ContainsKey(context) Then
        Dim theContextData As New ContextData(context, maintablename)
        _contextData.Add(context, theContextData)
        Return theContextData
      End If
      Return _contextData.Item(context)
    End Function

    ''' <summary>
    ''' Item throws KeyNotFoundException for an unknown context, whereas Document returns Nothing
    ''' for it.
    ''' </summary>
    Public Function GetContextData(context As String) As ContextData
      Return _contextData.Item(context)
    End Function

    Public Class ContextData

      Public Sub New(context As String, maintableName As String)
        _context = context
        _maintableName = maintableName
      End Sub

      ''' <summary>
      ''' A record already at index is replaced without error; CurrentRecord is left as it was, so a
      ''' caller that wants the new record current must set it.
      ''' </summary>
      Public Function AddRecord(index As Integer, pKey As String, uid As String, firm As String, content As Data.Specialized.ModelDocument) As Record
        Dim theRecord As New Record(pKey, uid, firm, content)
        If _records.ContainsKey(index) Then
          _records(index) = theRecord
        Else
          _records.Add(index, theRecord)
        End If
        Return theRecord
      End Function

      ''' <summary>
      ''' ToList copies the keys, so the returned list is a snapshot that changes nothing in
      ''' _records.
      ''' </summary>
      Public ReadOnly Property RecordIndexes As List(Of Integer)
        Get
          Return _records.Keys.ToList
        End Get
      End Property

      Public ReadOnly Property MaintableName As String
        Get
          Return _maintableName
        End Get
      End Property

      Public ReadOnly Property Context As String
        Get
          Return _context
        End Get
      End Property

      Private _context As String
      Private _maintableName As String
      Private _records As New Dictionary(Of Integer, Record)

      ''' <summary>
      ''' Returns Nothing for an index with no record instead of throwing.
      ''' </summary>
      Default Public ReadOnly Property Record(ByVal index As Integer) As Record
        Get
          If _records.ContainsKey(index) Then
            Return _records(index)
          End If
          Return Nothing
        End Get
      End Property

      Public Function ContainsRecord(index As Integer) As Boolean
        Return _records.ContainsKey(index)
      End Function
      ''' <summary>
      ''' Not tied to _records: AddRecord never sets it, and replacing the record at an index leaves
      ''' the older Record here.
      ''' </summary>
      Public Property CurrentRecord As Record
    End Class

    ''' <summary>
    ''' Read-only after construction: every property only returns the value passed to New.
    ''' </summary>
    Public Class Record

      Public Sub New(pKey As String, uid As String, firm As String, content As Data.Specialized.ModelDocument)
        _pkey = pKey
        _uid = uid
        _firm = firm
        _content = content
      End Sub

      Public ReadOnly Property PKey As String
        Get
          Return _pkey
        End Get
      End Property

      Public ReadOnly Property Uid As String
        Get
          Return _uid
        End Get
      End Property

      Public ReadOnly Property Firm As String
        Get
          Return _firm
        End Get
      End Property

      Public ReadOnly Property Content As Data.Specialized.ModelDocument
        Get
          Return _content
        End Get
      End Property

      Private _pkey As String
      Private _uid As String
      Private _firm As String
      ''' <summary>
      ''' Stores one table's index, row filter and sort, all fixed at construction; AddMetadata keys
      ''' these by table name.
      ''' </summary>
      Public Class Metadata
        Public Sub New(tableName As String, currentIndex As Integer, currentRowFilter As String, currentSort As String)
          _tablename = tableName
          _currentIndex = currentIndex
          _currentRowFilter = currentRowFilter
          _currentSort = currentSort
        End Sub

        Private _tablename As String
        Public ReadOnly Property Tablename As String
          Get
            Return _tablename
          End Get
        End Property
        Private _currentIndex As Integer
        Public ReadOnly Property CurrentIndex As Integer
          Get
            Return _currentIndex
          End Get
        End Property
        Private _currentRowFilter As String
        Public ReadOnly Property CurrentRowFilter As String
          Get
            Return _currentRowFilter
          End Get
        End Property
        Private _currentSort As String
        Public ReadOnly Property CurrentSort As String
          Get
            Return _currentSort
          End Get
        End Property
      End Class

      ''' <summary>
      ''' Replaces an earlier entry for the same table name, as AddRecord does for an index; the
      ''' name is matched case-sensitively.
      ''' </summary>
      Public Sub AddMetadata(tablename As String, currentIndex As Integer, currentRowFilter As String, currentSort As String)
        Dim theMetadata = New Metadata(tablename, currentIndex, currentRowFilter, currentSort)
        If _metaData.ContainsKey(tablename) Then
          _metaData(tablename) = theMetadata
        Else
          _metaData.Add(tablename, theMetadata)
        End If
      End Sub

      Public ReadOnly Property TablesWithMetadata As List(Of String)
        Get
          Return _metaData.Keys.ToList
        End Get
      End Property

      Public ReadOnly Property MetaDatas As List(Of Metadata)
        Get
          Return _metaData.Values.ToList
        End Get
      End Property

      Private _metaData As New Dictionary(Of String, Metadata)
      Private _content As Data.Specialized.ModelDocument
    End Class

    Public Property WFVariables As Data.Specialized.ModelDocument
      Get
        Return _WFVariables
      End Get
      Set(value As Data.Specialized.ModelDocument)
        _WFVariables = value
      End Set
    End Property

    Public ReadOnly Property Contexts As List(Of String)
      Get
        Return _contextData.Keys.ToList
      End Get
    End Property

    ''' <summary>
    ''' Nothing when params resolves to no document or the document has no MainView.
    ''' </summary>
    Public ReadOnly Property MainRow(params As String) As Data.ModelRowView
      Get
        Dim theRowView As Data.ModelRowView = Nothing
        Dim theDoc As Data.Specialized.ModelDocument = Document(params)
        If theDoc IsNot Nothing AndAlso theDoc.MainView IsNot Nothing Then
          theRowView = theDoc.MainView.MainRow
        End If
        Return theRowView
      End Get
    End Property

    ''' <summary>
    ''' This and the parameterless Document pass Nothing, which takes the first-context path.
    ''' </summary>
    Public ReadOnly Property MainRow() As Data.ModelRowView
      Get
        Return MainRow(Nothing)
      End Get
    End Property

    Public ReadOnly Property Document As Data.Specialized.ModelDocument
      Get
        Return Document(Nothing)
      End Get
    End Property

    ''' <summary>
    ''' Only the whole string is trimmed before splitting, and the index token is trimmed again, so
    ''' " Orders; 2 " reads record 2 of Orders, while "Orders ;2" looks up "Orders " and finds
    ''' nothing. "Orders" alone uses CurrentRecord. "Orders;", a non-numeric index, or
    ''' whitespace-only params yield Nothing without that fallback. Tokens after the second are
    ''' ignored.
    ''' </summary>
    Public ReadOnly Property Document(params As String) As Data.Specialized.ModelDocument
      Get
        Dim theDoc As Data.Specialized.ModelDocument = Nothing

        If Not String.IsNullOrEmpty(params) Then
          Dim tokens = params.Trim.Split(";"c)
          If Not String.IsNullOrEmpty(tokens(0)) Then

            Dim contextToken = tokens(0)
            If _contextData.ContainsKey(contextToken) Then
              Dim theContextData = _contextData(contextToken)
              If tokens.Length > 1 Then
                If Not String.IsNullOrEmpty(tokens(1)) AndAlso IsNumeric(tokens(1).Trim) Then
                  Dim indexInContextToken As Integer = tokens(1).Trim
                  If theContextData.ContainsRecord(indexInContextToken) Then
                    theDoc = theContextData(indexInContextToken).Content
                  End If
                End If
              Else
                If theContextData.CurrentRecord IsNot Nothing Then
                  theDoc = theContextData.CurrentRecord.Content
                End If
              End If
            End If

          End If
        ElseIf _contextData.Count > 0 Then
          ' No Params: 1st Context...
          Dim theContextData = _contextData.Values(0)
          ' The first value the dictionary enumerates stands for the default context; with no
          ' CurrentRecord the result stays Nothing.
          If theContextData.CurrentRecord IsNot Nothing Then
            theDoc = theContextData.CurrentRecord.Content
          End If
        End If

        Return theDoc

      End Get
    End Property

    ''' <summary>
    ''' Read from WFVariables only, independent of every context and params.
    ''' </summary>
    Public ReadOnly Property WFMainRow As Data.ModelRowView
      Get
        If WFVariables IsNot Nothing AndAlso WFVariables.MainView IsNot Nothing Then
          Return WFVariables.MainView.MainRow
        Else
          Return Nothing
        End If
      End Get
    End Property
  End Class
End Namespace
