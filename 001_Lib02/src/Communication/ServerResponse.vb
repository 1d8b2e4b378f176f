' Wraps a server reply and turns it on demand into a chain of ServerDocument objects. The
' constructors record the error code and messages from the response headers. ExtractDocuments
' unprotects the first response value with the request, sorts the document rows by COLDOCIDX and
' appends one ServerDocument per data set through the private LastDocument setter, which also
' copies error texts from message and feedback tables into the server messages. FirstDocument,
' LastDocument and ServerMessages each trigger that extraction, and the lookup members walk the
' chain from FirstDocument.
Namespace Communication

  Public Class ServerResponse

    ' Aktion des Servers (z.B. ACCESS; später ersetzt durch Action des Requests?)
    Public ReadOnly Action As String

    ''' <summary>
    ''' Head and tail of the document chain; the tail is kept so that appending does not have to
    ''' walk the chain.
    ''' </summary>
    Private _firstDocument As ServerDocument
    Private _lastDocument As ServerDocument

    Public ReadOnly MainRowCardinality As enumCardinality

    Public Reconnected As Boolean = False
    Private ReadOnly _request As Protocol
    Public ReadOnly RequestHeaders As Headers
    Private ReadOnly _response As Protocol
    Public ReadOnly ResponseHeaders As Headers
    Private _serverErrorCode As PatConstants.enumReturnCode
    ''' <summary>
    ''' Collects header error text, connection errors and texts harvested from TABMESSAGES and
    ''' FEEDBACK documents; ServerMessages hands out this same list.
    ''' </summary>
    Private ReadOnly _serverMessages As New List(Of String)

    Public Enum enumCardinality
      [single] = 0
      multi = 1
    End Enum

    ''' <summary>
    ''' Used only by the conversion from ServerDocument; with no request or response stored,
    ''' document extraction never runs for such an instance.
    ''' </summary>
    Private Sub New()
    End Sub

    ' Constructor für eine negative Server-Antwort
    Public Sub New(errorText As String)
      Me.New(errorText, PatConstants.enumReturnCode.ERRORCODE_UNSPECIFIED)
    End Sub

    ' Constructor für eine negative Server-Antwort
    Public Sub New(errorText As String, serverErrorCode As PatConstants.enumReturnCode)
      ' No request or response is kept, so this reply has no documents and no Action.
      Me._serverMessages.Add(errorText)
      Me._serverErrorCode = serverErrorCode
    End Sub

    Public Sub New(request As Protocol, dsQuery As DataSet, response As Protocol)
      ' Defaults to multi, so every document set of a document index becomes its own
      ' ServerDocument.
      Me.New(request, dsQuery, response, enumCardinality.multi)
    End Sub

    ' Constructor für eine positive Server-Antwort
    Public Sub New(request As Protocol, dsQuery As DataSet, response As Protocol, mainRowCardinality As enumCardinality)

      Me._request = request
      Me._response = response
      Me.MainRowCardinality = mainRowCardinality

      Me.RequestHeaders = If(request Is Nothing, Nothing, request.Headers)
      Me.ResponseHeaders = If(response Is Nothing, Nothing, response.Headers)

      ' A missing response and a NoConnection code both map to NotConnected with the resource
      ' message; the header's own error text is not added in that case.
      If response Is Nothing OrElse response.Headers.ErrorCode = PatConstants.enumReturnCode.NoConnection Then
        Me._serverMessages.Add(My.Resources.errNotConnected)
        Me._serverErrorCode = PatConstants.enumReturnCode.NotConnected
      Else
        ' Action is read only from an error-free reply, from METHOD in the first QUERY row;
        ' otherwise it stays Nothing.
        If Not response.HasErrors Then
          Dim tb As DataTable = If(dsQuery Is Nothing, Nothing, dsQuery.Tables("QUERY"))
          If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Me.Action = CType(DataFacade.ColValue(tb.Rows(0), "METHOD"), String)
          End If
        End If
        With response.Headers
          ' The header code is kept even when the reply has errors, and a non-empty header text
          ' joins the messages.
          Me._serverErrorCode = .ErrorCode
          If Not String.IsNullOrEmpty(.ErrorText) Then Me._serverMessages.Add(.ErrorText)
        End With
      End If

    End Sub

    ''' <summary>
    ''' Lets a single document, with whatever chain hangs from its NextDocument, stand in where a
    ''' response is expected. Because it passes through the setter, its TABMESSAGES or FEEDBACK
    ''' errors also land in the server messages.
    ''' </summary>
    Public Shared Widening Operator CType(value As ServerDocument) As ServerResponse
      If value Is Nothing Then
        Return Nothing
      Else
        Dim newResponse As New ServerResponse()
        newResponse.LastDocument = value
        Return newResponse
      End If
    End Operator

    Private Class OrderedRow

      Public ReadOnly OrderValue As Integer
      Public ReadOnly Row As DataRow

      Public Sub New(row As DataRow, orderValue As Integer)
        Me.Row = row
        Me.OrderValue = orderValue
      End Sub

    End Class

    ''' <summary>
    ''' Groups the rows of a table by a key read through keyConverter. Rows whose key is Nothing are
    ''' held apart because a Dictionary key cannot be Nothing; for a value type such as Integer the
    ''' key is never Nothing, so that list stays unset.
    ''' </summary>
    Private Class RowIndex(Of TKey)

      Private _nullKeyRows As List(Of DataRow)
      Private _rows As New Dictionary(Of TKey, List(Of DataRow))

      Public Sub New(dt As DataTable, columnName As String, keyConverter As Func(Of DataRow, String, TKey))
        If dt IsNot Nothing Then
          For Each row As DataRow In dt.Rows
            Dim key As TKey = keyConverter.Invoke(row, columnName)
            If key Is Nothing Then
              If Me._nullKeyRows Is Nothing Then Me._nullKeyRows = New List(Of DataRow)
              Me._nullKeyRows.Add(row)
            ElseIf Me._rows.ContainsKey(key) Then
              Me._rows(key).Add(row)
            Else
              Me._rows.Add(key, New List(Of DataRow) From {row})
            End If
          Next
        End If
      End Sub

      Public Function ContainsKey(key As TKey) As Boolean
        If key Is Nothing Then Return Me._nullKeyRows IsNot Nothing
        Return Me._rows.ContainsKey(key)
      End Function

      Public ReadOnly Property Keys As TKey()
        Get
          Dim keyCount As Integer = Me._rows.Count
          Dim nullKeyCount As Integer = If(Me._nullKeyRows Is Nothing, 0, 1)
          ' Sized for the real keys plus one slot when null-key rows exist; that slot is index 0,
          ' and the dictionary keys follow in their enumeration order.
          Dim result As TKey() = CType(Array.CreateInstance(GetType(TKey), keyCount + nullKeyCount), TKey())
          If nullKeyCount = 1 Then result(0) = Nothing
          If keyCount > 0 Then Array.Copy(Me._rows.Keys.ToArray, 0, result, nullKeyCount, keyCount)
          Return result
        End Get
      End Property

      Default Public ReadOnly Property Rows(key As TKey) As DataRow()
        Get
          If key Is Nothing Then
            ' An unknown key gives an empty array, never Nothing, so callers can pass the result
            ' straight on.
            Return If(Me._nullKeyRows Is Nothing, New DataRow() {}, Me._nullKeyRows.ToArray)
          Else
            Return If(Me._rows.ContainsKey(key), Me._rows(key).ToArray, New DataRow() {})
          End If
        End Get
      End Property

    End Class

    ''' <summary>
    ''' Walks the whole chain, and each PS.FEEDBACK document with a FEEDBACKST01 table replaces the
    ''' list. Only the last such document's messages of the given type are returned, or an empty
    ''' list if there is none. Reading FirstDocument also runs extraction.
    ''' </summary>
    Default Public ReadOnly Property FeedbackList(ByVal msgType As PatConstants.enumMessageType) As List(Of String)
      Get
        Dim liFb As New List(Of String)
        Dim currentDoc As ServerDocument = Me.FirstDocument
        Dim rx As New Text.RegularExpressions.Regex(Lib04.Common.CommonFunctions.CommonFunctions.CreateRegExPattern("f24ec535-13d8-49c3-ab98-6d7c8ac7df8b") & "\s*\(\s*""(?<Prefix>([^""]|"""")*)""\s*,\s*""(?<Suffix>([^""]|"""")*)""\s*\)", Text.RegularExpressions.RegexOptions.ExplicitCapture Or Text.RegularExpressions.RegexOptions.IgnoreCase)
        While (currentDoc IsNot Nothing)
          If (currentDoc.Context = "PS.FEEDBACK") Then
            Dim fbTable As DataTable = If(currentDoc.Data Is Nothing, Nothing, currentDoc.Data.Tables("FEEDBACKST01"))
            If fbTable IsNot Nothing Then
              liFb = Lib04.Common.CommonFunctions.CommonFunctions.FeedbackTable2StringList(fbTable, msgType)
            End If
          End If
          currentDoc = currentDoc.NextDocument
        End While
        Return liFb
      End Get
    End Property

    Public ReadOnly Property FirstDocument As ServerDocument
      Get
        Me.ExtractDocuments()
        Return Me._firstDocument
      End Get
    End Property

    ''' <summary>
    ''' Extrahiert das erste Dokument des Requests.
    ''' </summary>
    Private Sub ExtractDocuments()

      ' Runs only while no document exists and the reply has no errors. Once a document has been
      ' appended, later calls return at once; a reply that yields no document is unprotected again
      ' on each call.
      If Me._firstDocument Is Nothing AndAlso Me._request IsNot Nothing AndAlso Me._response IsNot Nothing AndAlso Not Me._response.HasErrors Then

        ' The first response value is unprotected with the request and cast to a DataSet; a
        ' missing DOCUMENTS table ends extraction, and a missing TARGETS table just gives an empty
        ' target index.
        Dim reqDs As DataSet = CType(Security.DataProtector.Unprotect(Me._request, CType(Me._response(0), String), GetType(DataSet)), DataSet)
        Dim documentsTable As DataTable = If(reqDs Is Nothing, Nothing, reqDs.Tables("DOCUMENTS"))
        Dim collectionIndexTable As DataTable = If(reqDs Is Nothing, Nothing, reqDs.Tables("TARGETS"))

        If documentsTable IsNot Nothing AndAlso documentsTable.Rows.Count > 0 Then

          ' TargetRows nach Spalte COLDOCIDX indizieren.
          Dim targetRowsIndex As New RowIndex(Of Integer)(collectionIndexTable, "COLDOCIDX", AddressOf GetDocumentIndex)

          ' RowsHandler erzeugen, um später die Documentsets des entsprechenden DocidxId zu ermitteln.
          Dim rowsHandler As New ReqRes(Me._request.Headers.CultureInfo, reqDs)

          ' Alle Dokumente nach COLDOCIDX sortieren und gemäß ihrer Reihenfolge einzeln abarbeiten.
          For Each orderedDocument As OrderedRow In (From documentsRow In documentsTable.Rows
                                                      Let orderedRow = New OrderedRow(CType(documentsRow, DataRow), GetDocumentIndex(CType(documentsRow, DataRow), "COLDOCIDX"))
                                                      Select orderedRow
                                                      Order By orderedRow.OrderValue)
            ' Ordering uses the clamped COLDOCIDX value, and rows with equal values keep their
            ' table order because LINQ ordering is stable.
            Dim correspondingDocumentRow As DataRow = orderedDocument.Row
            Dim targetIdx As Integer = orderedDocument.OrderValue
            ' Targets are matched to the document by the same COLDOCIDX value; with no matching
            ' target rows the document gets an empty array.
            Dim targetsRows As DataRow() = targetRowsIndex(targetIdx)
            ' With single cardinality and other than one set (none or several main rows), only
            ' DocumentSet(targetIdx) is used, so one document is made.
            Dim numberOfDocumentSets As Integer = rowsHandler.Response.DocCount(targetIdx)
            ' Wenn nur ein DataSet übergeben wurde, darf nur ein Dokument erzeugt werden!
            Dim correspondingDocuments As DataSet() = If(numberOfDocumentSets <> 1 AndAlso Me.MainRowCardinality <> enumCardinality.multi,
            {rowsHandler.Response.DocumentSet(targetIdx)},
            rowsHandler.Response.Documents(targetIdx))
            ' For example, with three sets for index 2, multi cardinality builds three
            ' ServerDocuments from Documents(2), while single cardinality builds one from
            ' DocumentSet(2); single cardinality with exactly one set also uses Documents(2). Each
            ' is appended in turn, so chain order follows COLDOCIDX and then set order.
            If correspondingDocuments IsNot Nothing Then
              For Each correspondingDocument As DataSet In correspondingDocuments
                Me.LastDocument = New ServerDocument(correspondingDocumentRow, targetsRows, correspondingDocument)
              Next
            End If
          Next

        End If

      End If

    End Sub

    ''' <summary>
    ''' Compares contexts with the VB = operator, so matching follows the Option Compare setting in
    ''' effect, while GetFirstDocumentOf uses String.Equals, which is ordinal and case-sensitive.
    ''' </summary>
    Public Overloads Function [GetDocuments](context As String) As List(Of ServerDocument)
      Dim resultList As New List(Of ServerDocument)
      Dim currentDoc As ServerDocument = Me.FirstDocument
      While (currentDoc IsNot Nothing)
        If (currentDoc.Context = context) Then resultList.Add(currentDoc)
        currentDoc = currentDoc.NextDocument
      End While
      Return resultList
    End Function

    ''' <summary>
    ''' Reading FeedbackList first also runs extraction, so the server messages already hold the
    ''' texts harvested from TABMESSAGES and FEEDBACK documents before they are copied. Example:
    ''' server message A and feedback B join as A, two blank lines, B; with no messages at all the
    ''' lone break trims down to an empty string.
    ''' </summary>
    Public Overloads Function GetErrorMessage() As String

      ' Get formatted erroro messages from feedback.
      Dim fbMessages As List(Of String) = Me.FeedbackList(PatConstants.enumMessageType.msgError)
      ' Create a new list to collect messages.
      Dim messages As New List(Of String)(Me._serverMessages.Count + fbMessages.Count + 1)
      ' Add messages of the server.
      messages.AddRange(Me._serverMessages)
      ' Add leading break (needed if no other messages exist).
      messages.Add(vbCrLf)
      ' Add feedback messages.
      messages.AddRange(fbMessages)
      ' Join all messages to a string and trim leading and trailing whitespaces.
      Return String.Join(vbCrLf, messages).Trim(New Char() {vbCr, vbLf, " "c})

    End Function

    Public Overloads Function [GetFirstDataOf](context As String) As DataSet
      Dim document As ServerDocument = Me.GetFirstDocumentOf(context, False)
      ' Passes False so that documents of the context without a data set are skipped.
      If (document Is Nothing) Then Return Nothing Else Return document.Data
    End Function

    ''' <summary>
    ''' With the default ignoreData of True, the first document of the context is returned even if
    ''' its Data is Nothing.
    ''' </summary>
    Public Overloads Function GetFirstDocumentOf(context As String, Optional ignoreData As Boolean = True) As ServerDocument
      Dim currentDoc As ServerDocument = Me.FirstDocument
      While (currentDoc IsNot Nothing)
        If (String.Equals(currentDoc.Context, context) AndAlso (ignoreData OrElse currentDoc.Data IsNot Nothing)) Then Return currentDoc
        currentDoc = currentDoc.NextDocument
      End While
      Return Nothing
    End Function

    Public Property LastDocument As ServerDocument
      Get
        Me.ExtractDocuments()
        Return Me._lastDocument
      End Get
      Private Set(value As ServerDocument)
        ' Nothing is ignored. The first value becomes both head and tail; later values are linked
        ' behind the tail, relying on SetNextDocument to take only the first link.
        If (value IsNot Nothing) Then
          If (Me._firstDocument Is Nothing) Then
            Me._firstDocument = value
            Me._lastDocument = value
          Else
            _lastDocument.SetNextDocument(value)
            Me._lastDocument = value
          End If

          ' Reads the TABMESSAGES table from the document's data without checking for it; each MSG
          ' value becomes a server message.
          If value.MainTablename = "TABMESSAGES" Then
            For Each row As DataRow In value.Data.Tables("TABMESSAGES").Rows
              Me._serverMessages.Add(CStr(DataFacade.ColValue(row, "MSG")))
            Next
          End If

          If value.MainTablename = "FEEDBACK" Then
            If value.Data.Tables.Contains("FEEDBACKST01") Then
              For Each row As DataRow In value.Data.Tables("FEEDBACKST01").Rows
                ' Only rows whose TYPE equals 1 are taken, formatted as COLUMNNAME: DESCRIPTION,
                ' with UnknownColumn as the default column name.
                If row("TYPE") = 1 Then ' Error
                  Me._serverMessages.Add(CStr(DataFacade.ColValue(row, "COLUMNNAME", "UnknownColumn") & ": " & DataFacade.ColValue(row, "DESCRIPTION")))
                End If
              Next
            End If
          End If
        End If
      End Set
    End Property

    <Obsolete("Use Property FirstDocument instead.")>
    Public ReadOnly Property MainDoc As ServerDocument
      Get
        Return Me.FirstDocument
      End Get
    End Property

    Public ReadOnly Property RawResponse As DataSet
      Get
        ' If request AND response are available and no errors occured, return unprotected response DataSet.
        If Me._request IsNot Nothing AndAlso Me._response IsNot Nothing AndAlso Not Me._response.HasErrors Then
          ' A Static local in an instance property exists once per instance, so the reply is
          ' unprotected on the first successful read and that same DataSet is returned afterwards.
          Static ds As DataSet = CType(Security.DataProtector.Unprotect(Me._request, CType(Me._response(0), String), GetType(DataSet)), DataSet)
          Return ds
        Else
          Return Nothing
        End If
      End Get
    End Property

    Public Property ServerErrorCode() As PatConstants.enumReturnCode
      Get
        Return _serverErrorCode
      End Get
      Friend Set(value As PatConstants.enumReturnCode)
        Me._serverErrorCode = value
      End Set
    End Property

    Public ReadOnly Property ServerExceptionInfo As String
      Get
        Dim exceptionText As String = Nothing
        ' Durchsuche alle Dokumente nach MESG-Dokumenten und concateniere die Exception-Informationen.
        Dim currentDoc As ServerDocument = Me.FirstDocument
        While currentDoc IsNot Nothing
          If currentDoc.Context = "PS.MESG" AndAlso currentDoc.Data.Tables.Contains("TABMESSAGES") Then
            For Each messageRow As DataRow In currentDoc.Data.Tables("TABMESSAGES").Rows
              Dim currentExceptionInfo As String = CType(DataFacade.ColValue(messageRow, "EXCEPTIONINFO"), String)
              ' Each non-empty EXCEPTIONINFO is followed by two line breaks; when none exists the
              ' result stays Nothing rather than an empty string.
              If Not String.IsNullOrEmpty(currentExceptionInfo) Then exceptionText &= currentExceptionInfo & vbCrLf & vbCrLf
            Next
          End If
          currentDoc = currentDoc.NextDocument
        End While
        Return exceptionText
      End Get
    End Property

    Public ReadOnly Property ServerMessages As List(Of String)
      Get
        ' Extraction runs first so that the list includes texts harvested from TABMESSAGES and
        ' FEEDBACK documents; the list itself is returned, so changes a caller makes show up in
        ' GetErrorMessage.
        Me.ExtractDocuments()
        Return Me._serverMessages
      End Get
    End Property

    Private Shared Function GetDocumentIndex(row As DataRow, columnName As String) As Integer
      ' A missing value defaults to 0L. Long values are clamped to the Integer range, so
      ' 3000000000 becomes Integer.MaxValue. Other values go through CInt, and any that cannot
      ' convert give 0, which sorts and matches such rows as index 0.
      Dim colValue As Object = DataFacade.ColValue(row, columnName, 0L)
      If TypeOf colValue Is Long Then
        Dim colValueLong As Long = CLng(colValue)
        If colValueLong < Integer.MinValue Then
          Return Integer.MinValue
        ElseIf colValueLong > Integer.MaxValue Then
          Return Integer.MaxValue
        Else
          Return CInt(colValueLong)
        End If
      Else
        Try
          Return CInt(colValue)
        Catch ex As Exception
          Return 0
        End Try
      End If
    End Function

  End Class

End Namespace
