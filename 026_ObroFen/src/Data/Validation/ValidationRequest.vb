' Packs a validation request into a row, its column info and one integer holding a request id in
' the low 29 bits with flags above it. Column, ColumnName, ErrorMode and MessageType decode those
' flags to choose the column to report and how to report it, while the IRequestCollector calls
' receive only the masked id.
Imports PatConstants
Imports ObroFen.Data.Specialized.Interfaces

Namespace Data.Validation

Public Structure Request

#Region " Constructors "
  Public Sub New( _
    ByVal row As ModelRow, _
    ByVal ci As ColumnInfoCollection.ColumnInfo, _
    ByVal isIdFI As Boolean, _
    ByVal isNullOrEmpty As Boolean)

    Me.ColumnInfo = ci

    ' Bit 31 (Integer.MinValue) marks a non-FI request, bit 30 an FI request and bit 29 the
    ' feedback flag, while the low bits hold 1 for not empty and 0 for empty; non-FI and empty
    ' gives &HA0000000 with masked id 0.
    Me._requestId = _
      (If(isIdFI, ciFIId, Integer.MinValue)) _
      Or ciRequestFeedbackFlag _
      Or (If(isNullOrEmpty, ciRequestNullOrEmpty, ciRequestNotNullOrEmpty))

    Me.Row = row
  End Sub

  Public Sub New( _
    ByVal row As ModelRow, _
    ByVal ci As ColumnInfoCollection.ColumnInfo, _
    ByVal isIdFI As Boolean, _
    ByVal requestId As Integer)

    If isIdFI Then
      ' The mask drops any flag bits from the caller's id and the feedback bit stays clear; id 5
      ' gives &H80000005 when not FI and &H40000005 when FI.
      Me._requestId = (requestId And ciRequestIdMask) Or ciFIId
    Else
      Me._requestId = (requestId And ciRequestIdMask) Or Integer.MinValue
    End If

    Me.Row = row
    Me.ColumnInfo = ci

  End Sub

#End Region

#Region " Private Members "
  Private ReadOnly _requestId As Integer

  Private Const ciFIId As Integer = &H40000000
  Private Const ciRequestFeedbackFlag As Integer = &H20000000
  Private Const ciRequestNullOrEmpty As Integer = 0
  Private Const ciRequestNotNullOrEmpty As Integer = 1

  Private Const ciRequestIdMask As Integer = &H1FFFFFFF

#End Region

#Region " Properties "
  Public Property ColumnInfo As ColumnInfoCollection.ColumnInfo

  Public Property Row As ModelRow

  Public ReadOnly Property Column() As ModelColumn
    Get
      If Me.Row Is Nothing Then
        Return Nothing
      ElseIf ((Me._requestId And Request.ciFIId) = Request.ciFIId) Then
        Return Me.Row.Table.Columns("IDDB")
      ElseIf Me.ColumnInfo.SupportsValueFI _
        OrElse Me.ColumnInfo.IsBer Then

        Dim t As ModelTable = Me.Row.Table
        ' Prefers a VALUEDB column when the table has one, otherwise the column named by
        ' ColumnInfo.
        Return If(t.Columns("VALUEDB"), t.Columns(Me.ColumnInfo.ColumnName))
      Else
        Return (Me.Row.Table.Columns(Me.ColumnInfo.ColumnName))
      End If
    End Get
  End Property

  Public ReadOnly Property ColumnName() As String
    Get
      If ((Me._requestId And Request.ciFIId) = Request.ciFIId) Then
        Return "IDDB"
      ElseIf Me.ColumnInfo.SupportsValueFI _
        OrElse Me.ColumnInfo.IsBer Then
        Return "VALUEDB"
      Else
        Return Me.ColumnInfo.ColumnName
      End If
    End Get
  End Property

  Public ReadOnly Property ErrorMode() As enumErrorMode
    Get
      Return Me.GetErrorMode((Me._requestId And Request.ciFIId) = Request.ciFIId)
    End Get
  End Property

  Private Function GetErrorMode(ByVal isIdFI As Boolean) As enumErrorMode
    ' isFeedBack is True when the feedback bit is clear, which holds for requests built from a
    ' requestId.
    Dim isFeedBack As Boolean = ((Me._requestId And Request.ciRequestFeedbackFlag) = 0)
    ' FI requests always use load mode; the others use ErrorModeIfNotEmpty unless the feedback bit
    ' is set and the masked id is 0, which happens when isNullOrEmpty was True.
    If isIdFI Then
      Return enumErrorMode.load
    ElseIf isFeedBack OrElse ((Me._requestId And ciRequestIdMask) <> 0) Then
      Return Me.ColumnInfo.ErrorModeIfNotEmpty
    Else
      Return Me.ColumnInfo.ErrorModeIfEmpty
    End If
  End Function

  Public Function GetRefId(ByVal rc As IRequestCollector) As String
    Return (rc.GetRefId(Me._requestId And ciRequestIdMask))
  End Function

  Public Function GetTargetContext(ByVal rc As IRequestCollector) As String
    Return (rc.GetTargetContext(Me._requestId And ciRequestIdMask))
  End Function

  Public ReadOnly Property IsIdFI As Boolean
    Get
      Return ((Me._requestId And ciFIId) = ciFIId)
    End Get
  End Property

  Public ReadOnly Property MessageType() As enumMessageType
    Get
      ' Only load mode, which every FI request gets, yields feedback; any other mode is an error.
      If Me.GetErrorMode((Me._requestId And Request.ciFIId) = Request.ciFIId) <> enumErrorMode.load Then
        Return enumMessageType.error
      Else
        Return enumMessageType.feedback
      End If
    End Get
  End Property

  Public Function RefIdExists(ByVal rc As IRequestCollector) As Boolean
    ' Requires the non-FI sign bit, so FI requests never report an existing reference id.
    Return ((Me._requestId And Integer.MinValue) = Integer.MinValue _
      AndAlso rc.RefIdExists(Me._requestId And ciRequestIdMask))
  End Function

#End Region

End Structure
''' <summary>
''' Stores and transfers validation results.
''' </summary>
Public Structure ValidationResultStruct

#Region " Constructors and Related "
  Public Sub New(ByVal msgType As enumMessageType, ByVal msg As String, ByVal rowIdentifier As String, ByVal column As ModelColumn)
    Me.MessageType = msgType
    Me.Message = msg
    Me.RowIdentifier = rowIdentifier
    Me.Column = column
  End Sub
#End Region

  Public MessageType As enumMessageType
  Public Message As String
  Public RowIdentifier As String
  Public Column As ModelColumn

End Structure
End Namespace
