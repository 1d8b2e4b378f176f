' Turns one row of the DOCUMENTS table, its matching target rows and its data set into a read-only
' document description. The constructor reads the header columns, builds the Target array, fills
' DocInfos from the DOCINFO table and then seals that collection, so no record can be added or
' removed later. Documents are chained one way through NextDocument, which SetNextDocument fills
' only once.
Namespace Communication

  Public Class ServerDocument

    Public ReadOnly CaptionColumn As String
    Public ReadOnly CloseEvents As PatConstants.enumDocCloseEvents
    Public ReadOnly Context As String
    Public ReadOnly Data As DataSet
    Public ReadOnly DocInfos As New DocInfoCollection
    Public ReadOnly DocMode As PatConstants.enumDocMode
    Public ReadOnly Firm As String
    Public ReadOnly MainTablename As String
    Private _nextDocument As ServerDocument
    Public ReadOnly Targets() As Target
    Public ReadOnly TransactionId As String

    Public Sub New(ByVal documentsRow As DataRow, ByVal targetsRows As DataRow(), ByVal dsData As DataSet)
      Me.CaptionColumn = CStr(DataFacade.ColValue(documentsRow, "COLCAPTIONCOLUMN", "PKEY"))
      ' Missing close-event and mode columns default to 0, which Enum.Parse reads as a numeric
      ' value; a name string is parsed as a member name.
      Me.CloseEvents = CType([Enum].Parse(GetType(PatConstants.enumDocCloseEvents), CStr(DataFacade.ColValue(documentsRow, "COLDOCCLOSEEVENTS", 0))), PatConstants.enumDocCloseEvents)
      Me.Context = CStr(DataFacade.ColValue(documentsRow, "COLCONTEXT"))
      Me.DocMode = CType([Enum].Parse(GetType(PatConstants.enumDocMode), CStr(DataFacade.ColValue(documentsRow, "COLDOCMODE", 0))), PatConstants.enumDocMode)
      Me.Firm = CStr(DataFacade.ColValue(documentsRow, "COLFIRM"))
      Me.MainTablename = CStr(DataFacade.ColValue(documentsRow, "COLMAINTABLENAME"))
      Me.TransactionId = CStr(DataFacade.ColValue(documentsRow, "COLTRANSACTIONID"))

      If targetsRows Is Nothing Then
        ' An empty array rather than Nothing, so callers can loop over Targets without a null
        ' check; null entries in targetsRows are skipped below.
        Me.Targets = New Target(-1) {}
      Else
        Me.Targets = (From targetsRow As DataRow In targetsRows Where targetsRow IsNot Nothing Select New Target(targetsRow)).ToArray()
      End If

      If (dsData IsNot Nothing) Then
        Dim docInfosTable As DataTable = dsData.Tables("DOCINFO")
        Me.Data = dsData
        If docInfosTable IsNot Nothing Then
          For Each docInfosRow As DataRow In docInfosTable.Rows
            Me.DocInfos.Add(New DocInfo(docInfosRow))
          Next
        End If
        ' Registers the data set as resource info only when the context equals PO.XDOC, P6.DOVE,
        ' P6.DOVEMASK or PW.DOVE, compared without regard to case.
        If Not (String.Compare(Me.Context, "PO.XDOC", True) <> 0 AndAlso String.Compare(Me.Context, "P6.DOVE", True) <> 0 AndAlso String.Compare(Me.Context, "P6.DOVEMASK", True) <> 0) OrElse (String.Compare(Me.Context, "PW.DOVE", True) = 0) Then
          IO.ResourceInfo.ResourceInfoCollectionImpl.Add(Me.Firm, Me.Context, dsData, Nothing)
        End If
      End If

      ' Sealed even when dsData is Nothing, which leaves an empty collection that cannot change.
      Me.DocInfos.Seal()

    End Sub

    Public ReadOnly Property NextDocument As ServerDocument
      Get
        Return Me._nextDocument
      End Get
    End Property

    Public Sub SetNextDocument(nextDocument As ServerDocument)
      ' The first non-null successor wins and later calls leave the link as it is, so a chain
      ' built by ServerResponse cannot be relinked.
      If (nextDocument IsNot Nothing AndAlso Me._nextDocument Is Nothing) Then Me._nextDocument = nextDocument
    End Sub

  End Class

End Namespace
