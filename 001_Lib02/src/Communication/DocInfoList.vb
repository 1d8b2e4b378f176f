' Keeps the document-info records of one server document in an observable list and mirrors every
' non-null record into a lookup from its type to a set of records. Adding, replacing, removing and
' clearing all go through the overridden hooks, which keep that lookup in step with the list and
' do nothing once Seal has been called. The typed getters Context, Firm, RefPKey, TransId and
' ViewGrpIdx read the record that GetInfo picks for a type.
Namespace Communication

  ''' <summary>
  ''' See <see cref="DocInfoCollection"/> for Details.
  ''' </summary>
  ''' <remarks>Obsolete</remarks>
  <Obsolete("Use DocInfoCollection instead.", False)>
  Public Class DocInfoList
    Inherits DocInfoCollection
  End Class

  Public Class DocInfoCollection
    Inherits ObjectModel.ObservableCollection(Of DocInfo)

    ''' <summary>
    ''' Maps each type to the records of that type; an entry is dropped when its last record is
    ''' removed, so a missing key means no records of that type.
    ''' </summary>
    Private _docInfoIndex As New Dictionary(Of PatConstants.enumDocInfoType, HashSet(Of DocInfo))
    ''' <summary>
    ''' Once True, every change to the list is silently skipped rather than rejected, so an Add
    ''' after sealing leaves Count unchanged.
    ''' </summary>
    Private _sealed As Boolean = False

    Private Sub AddToIndex(docInfo As DocInfo)
      If docInfo IsNot Nothing Then
        ' Creates the set on the first record of a type. A null item still enters the list but
        ' never the index.
        Me.DocInfos(docInfo.DocInfoType, True).Add(docInfo)
      End If
    End Sub

    Protected Overrides Sub ClearItems()
      If Not Me._sealed Then
        MyBase.ClearItems()
        Me._docInfoIndex.Clear()
      End If
    End Sub

    ''' <summary>
    ''' Gets or creates a DocInfo-HashSet.
    ''' </summary>
    ''' <param name="docInfoType">The DocInfoType of the DocInfo-HashSet</param>
    ''' <param name="ensureInstance">Set this flag to ensure creation of the DocInfo-HashSet if not already present.</param>
    Default Public ReadOnly Property DocInfos(docInfoType As PatConstants.enumDocInfoType, Optional ByVal ensureInstance As Boolean = False) As HashSet(Of DocInfo)
      Get
        ' Hands out the set held in the index itself, so a caller who changes it alters later
        ' lookups without touching the list.
        If Me._docInfoIndex.ContainsKey(docInfoType) Then
          Return Me._docInfoIndex(docInfoType)
        ElseIf ensureInstance Then
          ' Only with ensureInstance is an empty set stored; a plain lookup of an unknown type
          ' returns Nothing and leaves the index as it is.
          Dim result As New HashSet(Of DocInfo)
          Me._docInfoIndex.Add(docInfoType, result)
          Return result
        Else
          Return Nothing
        End If
      End Get
    End Property

    Public ReadOnly Property Context(type As PatConstants.enumDocInfoType) As String
      Get
        Dim docInfo As DocInfo = Me.GetInfo(type)
        If docInfo Is Nothing Then Return Nothing
        Return docInfo.Context
      End Get
    End Property

    Public ReadOnly Property Firm(type As PatConstants.enumDocInfoType) As String
      Get
        Dim docInfo As DocInfo = Me.GetInfo(type)
        If docInfo Is Nothing Then Return Nothing
        Return docInfo.Firm
      End Get
    End Property

    Public Function GetInfo(docInfoType As PatConstants.enumDocInfoType) As DocInfo
      ' The empty fallback set turns an unknown type into Nothing. With several records of one
      ' type, the one returned follows the set's enumeration order, not list order.
      Return If(Me.DocInfos(docInfoType), New HashSet(Of DocInfo)).FirstOrDefault()
    End Function

    Protected Overrides Sub InsertItem(index As Integer, item As DocInfo)
      If Not Me._sealed Then
        MyBase.InsertItem(index, item)
        Me.AddToIndex(item)
      End If
    End Sub

    Public ReadOnly Property RefPKey(type As PatConstants.enumDocInfoType) As String
      Get
        Dim docInfo As DocInfo = Me.GetInfo(type)
        If docInfo Is Nothing Then Return Nothing
        Return docInfo.RefPKey
      End Get
    End Property

    Private Sub RemoveFromIndex(docInfo As DocInfo)
      If docInfo IsNot Nothing Then
        Dim docInfoList As HashSet(Of DocInfo) = Me.DocInfos(docInfo.DocInfoType)
        docInfoList.Remove(docInfo)
        If docInfoList.Count = 0 Then Me._docInfoIndex.Remove(docInfo.DocInfoType)
      End If
    End Sub

    Protected Overrides Sub RemoveItem(index As Integer)
      ' Out-of-range indexes are ignored instead of throwing.
      If Not Me._sealed AndAlso index >= 0 AndAlso index < Me.Count Then
        Me.RemoveFromIndex(MyBase.Item(index))
        MyBase.RemoveItem(index)
      End If
    End Sub

    Public Sub Seal()
      Me._sealed = True
    End Sub

    Protected Overrides Sub SetItem(index As Integer, item As DocInfo)
      If Not Me._sealed AndAlso index >= 0 AndAlso index < Me.Count Then
        ' The old record leaves the index before the new one enters, so replacing a record with
        ' one of another type moves it between sets.
        Me.RemoveFromIndex(MyBase.Item(index))
        Me.AddToIndex(item)
        MyBase.SetItem(index, item)
      End If
    End Sub

    Public ReadOnly Property TransId(type As PatConstants.enumDocInfoType) As String
      Get
        Dim docInfo As DocInfo = Me.GetInfo(type)
        If docInfo Is Nothing Then Return Nothing
        Return docInfo.TransId
      End Get
    End Property

    Public ReadOnly Property ViewGrpIdx(type As PatConstants.enumDocInfoType) As Integer
      Get
        Dim docInfo As DocInfo = Me.GetInfo(type)
        ' -1 marks a missing record, since a real record reads its index with a default of 0.
        If docInfo Is Nothing Then Return -1
        Return docInfo.ViewGrpIdx
      End Get
    End Property

  End Class

  ''' <summary>
  ''' Container object for Infos about current documents.
  ''' </summary>
  Public Class DocInfo

    Public ReadOnly Context As String
    Public ReadOnly DocInfoType As PatConstants.enumDocInfoType
    Public ReadOnly Firm As String
    Public ReadOnly RefPKey As String
    Public ReadOnly TransId As String
    Public ReadOnly ViewGrpIdx As Int32

    Public Sub New(ByVal docInfoRow As DataRow)
      Me.Context = CStr(DataFacade.ColValue(docInfoRow, "CONTEXT"))
      Me.DocInfoType = CType([Enum].Parse(GetType(PatConstants.enumDocInfoType), CStr(DataFacade.ColValue(docInfoRow, "DOCINFOTYPE", 0))), PatConstants.enumDocInfoType)
      Me.Firm = CStr(DataFacade.ColValue(docInfoRow, "FIRM"))
      Me.RefPKey = CStr(DataFacade.ColValue(docInfoRow, "REFPKEY"))
      Me.TransId = CStr(DataFacade.ColValue(docInfoRow, "TRANSID"))
      Me.ViewGrpIdx = CInt(DataFacade.ColValue(docInfoRow, "VIEWGRPIDX", 0))
    End Sub

  End Class

End Namespace
