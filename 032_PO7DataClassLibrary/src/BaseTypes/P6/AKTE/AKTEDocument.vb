' Validates the AKTE model document row by row in three phases that share state through the
' validation context. AppendRequests queues lookup requests for each main row and stores their
' request ids under a request type and the row's running position. BeginValidate uses the VGAR
' lookup to derive STATUSSACH, and Validate runs the nested rule classes in a fixed order, reading
' those ids back to reach the looked-up item arrays. The later phases index the stored ids by the
' same running counter, so AppendRequests must run first and the main table must keep its rows and
' order in between. Some rules attach callbacks that run when a lookup result arrives, and failed
' foreign-key lookups come back through OnFailure, which turns the column's handler number into a
' message.
Imports System.Text.RegularExpressions
Imports PO7DataClassLibrary.ValidationSupport.VlHlp
Imports PatConstants.HlpNConst

Namespace BaseTypes.P6.AKTE
<ObroFen.ComponentModel.Server.ModelDocument("P6.AKTE")>
<KNNNRequest(enumKNNNIds.p6Akte)>
Public Class AKTEDocument
  Inherits ObroFen.Data.Specialized.ModelDocument


  ''' <summary>
  ''' Column info for the post-type lookups made by C02.ValidatePostArt. It is created once for the
  ''' type, and its handler number MissingRefIDHandler.ciAdrsPostArtBer is the value OnFailure
  ''' switches on when the referenced entry is missing.
  ''' </summary>
  Private Shared ReadOnly _ciAdrsPostArtBer As ObroFen.Data.Validation.ColumnInfoCollection.ColumnInfo = ObroFen.Data.Validation.ColumnInfoCollection.ColumnInfo.GetOrCreateDynamicInstance("P6.AKTE", "AKTE", "ADRSPOSTARTBER", MissingRefIDHandler.ciAdrsPostArtBer, "P6.K484")


  ''' <summary>
  ''' Slot range in the per-address integer array that holds function lookup request ids. Minimum
  ''' and maximum are both 0, so CheckK035 and FirstAdrsFunctionIndex look only at slot 0.
  ''' </summary>
  Private Const ciAdrsFunctionMinIndex As Integer = 0
  Private Const ciAdrsFunctionMaxIndex As Integer = 0
  ''' <summary>
  ''' Slot in the same array that first holds the main row index (or Integer.MinValue). It later
  ''' holds the enumIsClosedState flags written by CaseIsClosed, OnReceived and CheckMainAdrs.
  ''' </summary>
  Private Const ciIsClosedStateIndex As Integer = 1
  Private Const ciAdditionIntegerValuesMaxIndex As Integer = 1

  ''' <summary>
  ''' Column info for the country codes that each C04 group lists; OnFailure reports a missing code
  ''' under ciBenLndBer.
  ''' </summary>
  Private Shared ReadOnly _ciBenLndBer As ObroFen.Data.Validation.ColumnInfoCollection.ColumnInfo = ObroFen.Data.Validation.ColumnInfoCollection.ColumnInfo.GetOrCreateDynamicInstance("P6.AKTE", "AKTE", "BENLNDBER", MissingRefIDHandler.ciBenLndBer, "P6.LAND")

  ''' <summary>
  ''' Column info for the currency lookups in C06; OnFailure reports missing ids under
  ''' ciBetragWSlIdBer.
  ''' </summary>
  Private Shared ReadOnly _ciBetragWSlIdBer As ObroFen.Data.Validation.ColumnInfoCollection.ColumnInfo = ObroFen.Data.Validation.ColumnInfoCollection.ColumnInfo.GetOrCreateDynamicInstance("P6.AKTE", "AKTE", "BETRAGWSLIDBER", MissingRefIDHandler.ciBetragWSlIdBer, "P6.K016")

  ''' <summary>
  ''' Column info for the origin entries requested by C01.ValidateHerkunft. It targets the same
  ''' lookup as ciBenLndBer but has its own handler number, so OnFailure can tell the two apart.
  ''' </summary>
  Private Shared ReadOnly _ciHerkunft As ObroFen.Data.Validation.ColumnInfoCollection.ColumnInfo = ObroFen.Data.Validation.ColumnInfoCollection.ColumnInfo.GetOrCreateDynamicInstance("P6.AKTE", "AKTE", "HERKUNFT", MissingRefIDHandler.ciHerkunft, "P6.LAND")

  ''' <summary>
  ''' Third key passed to vc.Object. C11 and C16 both store request lists under _tiK095AKTE for the
  ''' same main row, and this key keeps them from overwriting each other.
  ''' </summary>
  Private Const ciUsageC11 As Integer = 0
  Private Const ciUsageC16 As Integer = 1

  Public Sub New()
    MyBase.ExtendedProperties("CompositeListTable") = True
  End Sub

  Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer

    Return New AKTEView.AKTETable(Me)
  End Function

  ''' <summary> Appends the custom KNNN Requests for the C00 model-document. </summary>
  Protected Overrides Sub AppendRequests(vc As ObroFen.Data.Validation.ValidationContext, knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector)
    ' The request types must be set up on the collector before any AddRequest below uses their
    ' type ids.
    KNNNRequestAttribute.P6AKTEInitializer.InitializeRCImpl(knnnRC)

    ' Running position of the main row. BeginValidate and Validate count the same way, so the ids
    ' stored here line up only while MainTable keeps the same rows in the same order.
    Dim mainRowIndex As Integer
    For Each rAkte As AKTEView.AKTETable.AKTERow In MainTable.Rows

      ' Each AddRequest result is stored under its request type and the row position.
      ' BeginValidate and Validate read a negative id back as 'no lookup row'.
      vc.Value(KNNNRequestAttribute.P6AKTEInitializer._tiVGAR, mainRowIndex) = knnnRC.AddRequest(KNNNRequestAttribute.P6AKTEInitializer._tiVGAR, rAkte.VGART)
      ' Read back in C01.ValidateBearbeiter, which indexes it by rAkte.RowIndex instead of this
      ' counter.
      vc.Value(KNNNRequestAttribute.P6AKTEInitializer._tiVGARST01, mainRowIndex) = knnnRC.AddRequest(KNNNRequestAttribute.P6AKTEInitializer._tiVGARST01, rAkte.VGART)
      ' Read by C02's CaseIsClosed, which replaces the stored id with a computed flag value so the
      ' lookup is resolved only once per main row.
      vc.Value(KNNNRequestAttribute.P6AKTEInitializer._tiK493, mainRowIndex) = knnnRC.AddRequest(KNNNRequestAttribute.P6AKTEInitializer._tiK493, rAkte.STATUSAKT)
      ' Read by C15.GetAmtAZInfos to collect the mask rules for the row's LANDSL.
      vc.Value(KNNNRequestAttribute.P6AKTEInitializer._tiLANDST02, mainRowIndex) = knnnRC.AddRequest(KNNNRequestAttribute.P6AKTEInitializer._tiLANDST02, rAkte.LANDSL)

      ' C01 needs no row position because it attaches callbacks to its requests through
      ' vc.AddKNNNRequest instead of storing ids.
      C01.AppendRequests(vc, knnnRC, rAkte)
      C02.AppendRequests(vc, knnnRC, rAkte, mainRowIndex)
      C04.AppendRequests(vc, knnnRC, rAkte, mainRowIndex)
      C11.AppendRequests(vc, knnnRC, rAkte, mainRowIndex)
      C12.AppendRequests(vc, knnnRC, rAkte, mainRowIndex)
      C16.AppendRequests(vc, knnnRC, rAkte, mainRowIndex)

      mainRowIndex += 1
    Next

  End Sub

  ''' <summary>
  ''' Runs between request collection and Validate. Only C01 acts here, so STATUSSACH is derived
  ''' before the rules in Validate read the row; endValidateSupported is left unchanged.
  ''' </summary>
  Protected Overrides Sub BeginValidate(vc As ObroFen.Data.Validation.ValidationContext, ByRef endValidateSupported As Boolean)

    Dim rowIndex As Integer
    For Each rAkte As AKTEView.AKTETable.AKTERow In MainTable.Rows
      Dim knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector = vc.KNNNRequestCollector
      ' A negative stored id means no VGAR request was made. vgarRow then stays Nothing and C01
      ' skips the status derivation.
      Dim vgarRequestId As Integer = vc.Value(KNNNRequestAttribute.P6AKTEInitializer._tiVGAR, rowIndex)
      Dim vgarRow As Object() = If(vgarRequestId < 0, Nothing, knnnRC.ItemArray(vgarRequestId))

      C01.BeginValidate(vc, rAkte, vgarRow)

      rowIndex += 1
    Next
  End Sub

  ''' <summary>
  ''' Turns a failed lookup into a message chosen by the handler number in the column info, which is
  ''' either an enumForeignKeyColumnInfo value or a MissingRefIDHandler constant. Missing references
  ''' get an error, except STATUSSACH, which gets a warning. LAGORT and STATUSTX are ignored when
  ''' the firm setting switches them off. Unknown handler numbers and empty messages fall back to
  ''' the base class.
  ''' </summary>
  Protected Overrides Sub OnFailure(validationContext As ObroFen.Data.Validation.ValidationContext, request As ObroFen.Data.Validation.Request)
    Dim usedStatusFeldbezug As Boolean
    Dim errorMsg As String
    ' The ref id of the failed request is the first parameter of every message built below.
    Dim firstParam As String = request.GetRefId(validationContext.RequestCollector)
    Dim refType As PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo = CType(request.ColumnInfo.MissingRefIdHandler, PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo)
    Select Case refType
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_AMTAZDTIDBER, PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_AMTAZIDBER
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K090AKTE"))
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_BMERKIDBER
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K095AKTE"))
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTEST08_BENABKOMMEN
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K070"))
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTEST08_BENSTATUS
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K040"))
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_CMERKIDBER
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K096AKTE"))
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_ERGGERICHTBER
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K097"))
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_ERGTXTBER
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K061"))
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_ERGVERFARTBER
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K062"))
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_ERGZNRBER
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K060"))
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_LAGORT
        ' With the firm setting at nein, a missing location is not reported at all: the Sub exits
        ' before either the base class or AddError can run.
        If Environment.K000(Firm).LAGORT = enumMitBis.nein Then
          Exit Sub
        Else
          errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K500"))
        End If
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_LANDSL, PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_PRIOLDBER
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~LAND"))
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_MENGEIDBER
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K021"))
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_STANDORT
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K185"))
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_STATUSAKT
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K493"))
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_STATUSSACH
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K494"))
        ' Marks this case so that the message is added as a warning rather than an error.
        usedStatusFeldbezug = True
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_STATUSTX
        ' Same rule as for LAGORT, driven by the firm's STATUSTX setting.
        If Environment.K000(Firm).STATUSTX = enumMitBis.nein Then
          Exit Sub
        Else
          errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K499"))
        End If
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTEST10_ID
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K099"))
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTEST03_VERWEIID
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K012"))
      Case PO7DataClassLibrary.P6.AKTE.enumForeignKeyColumnInfo.AKTE_VGART
        ' The VGART case uses a different message helper and key from the other cases.
        errorMsg = GetNoDataErrorMsg(firstParam, "~~~~~~~~A00235", "~~~~~~~~M~~~VGAR")
      Case MissingRefIDHandler.ciAdrsPostArtBer
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K484"))
      Case MissingRefIDHandler.ciBenLndBer
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~LAND"))
      Case MissingRefIDHandler.ciBetragWSlIdBer
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~K016"))
      Case MissingRefIDHandler.isC01TexteIdBer
        Dim row = DirectCast(request.Row, C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
        errorMsg = GetMsg("~~~~~~~~MFNAWERTFELDUNG", firstParam, row.ID)
      Case MissingRefIDHandler.ciHerkunft
        errorMsg = GetMsg("~~~~~~~~MFNAID", firstParam, Nothing, GetMsg("~~~~~~~~M~~~LAND"))
      ' Handler numbers not listed here are left entirely to the base class, and no message is
      ' added here.
      Case Else
        MyBase.OnFailure(validationContext, request)
        Exit Sub
    End Select

    ' If the chosen message comes back empty, the base class handling is used instead of adding an
    ' empty entry.
    If String.IsNullOrEmpty(errorMsg) Then
      MyBase.OnFailure(validationContext, request)
    Else
      If usedStatusFeldbezug Then
        AddWarning(validationContext.ValidationResults, errorMsg, request.Row.RowIdentifier, request.Column)
      Else
        AddError(validationContext.ValidationResults, errorMsg, request.Row.RowIdentifier, request.Column)
      End If
    End If
  End Sub

  ''' <summary>
  ''' Die Hauptvalidierung für das Model: Loops via der MainTable und jede Validierung "C??" wird für jede AKTE aufgerufen
  ''' </summary>
  Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)

    ' Row position counter matching the one AppendRequests used, so the ids and lists it stored
    ' per row are found again.
    Dim rowIndex As Integer
    For Each rAkte As AKTEView.AKTETable.AKTERow In MainTable.Rows
      Dim knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector = vc.KNNNRequestCollector
      Dim vgarRequestId As Integer = vc.Value(KNNNRequestAttribute.P6AKTEInitializer._tiVGAR, rowIndex)
      ' vgarRow is this row's VGAR lookup result, or Nothing. Rules read fixed positions from it:
      ' 1, 4 and 5 in C01.BeginValidate; 6 in C01, C04, C19 and C20; 7 in C07; and 8 in C15.
      Dim vgarRow As Object() = If(vgarRequestId < 0, Nothing, knnnRC.ItemArray(vgarRequestId))
      ' Rules run in this order for each row. C14 and C19 write back into the row (priority
      ' fields, row order, class rows), so any rule moved after them sees the changed values.
      C01.Validate(vc, rAkte, vgarRow)

      C02.Validate(vc, rAkte)
      C17.Validate(vc, rAkte)
      C03.Validate(vc, rAkte)
      ' C11, C15, C04, C12 and C16 receive the row position so they can find what AppendRequests
      ' stored for this row.
      C11.Validate(vc, rAkte, rowIndex)
      C15.Validate(vc, rAkte, rowIndex, vgarRow)
      C04.Validate(vc, rAkte, rowIndex, vgarRow)

      C06.Validate(vc, rAkte)
      C07.Validate(vc, rAkte, vgarRow)
      C08.Validate(vc, rAkte)
      C10.Validate(vc, rAkte)

      C12.Validate(vc, rAkte, rowIndex)
      C14.Validate(vc, rAkte, rowIndex)
      C16.Validate(vc, rAkte, rowIndex)


      C19.Validate(vc, rAkte, vgarRow)
      C20.Validate(vc, rAkte, vgarRow)
      C21.Validate(vc, rAkte)

      Dim vgart As String = CStr(vgarRow?(6))
      Dim stw As String = rAkte.C01TEXTEEl("STW", 0)
      Dim landSl As String = Environment.K000(vc.Document.Firm).INLANDSL


      rowIndex += 1
    Next
  End Sub


  ''' <summary>
  ''' The handler numbers the dynamic ColumnInfos are created with (GetOrCreateDynamicInstance).
  ''' They must stay distinct from the enumForeignKeyColumnInfo values in the same Select Case in
  ''' OnFailure, because the first matching Case wins.
  ''' </summary>
  Public Class MissingRefIDHandler
    Public Const ciBenLndBer As Integer = 10000
    Public Const ciHerkunft As Integer = 10001
    Public Const isC01TexteIdBer As Integer = 10002
    Public Const ciAdrsPostArtBer As Integer = 10003
    Public Const ciBetragWSlIdBer As Integer = 10004
  End Class

  ''' <summary>
  ''' Rules on the text entries, K067 entries, STATUSSACH, role assignments and origin list of a
  ''' main row. The text and K067 checks run in callbacks registered once for the type; the others
  ''' run directly from BeginValidate and Validate.
  ''' </summary>
  Private Class C01
    ''' <summary>
    ''' Callback ids are registered once, when the type is initialized, and passed with each request
    ''' to vc.AddKNNNRequest to select the callback for its result.
    ''' </summary>
    Private Shared ReadOnly _onK049AkteReceivedHandlerId As Integer = ObroFen.Data.Validation.ValidationContext.AddKNNNReceivedHandler(AddressOf OnK049AkteReceived)
    Private Shared ReadOnly _onK067ReceivedHandlerId As Integer = ObroFen.Data.Validation.ValidationContext.AddKNNNReceivedHandler(AddressOf OnK067Received)
    ''' <summary>
    ''' Width of one id in the VGAR SSTIDBER list. It is read once from the column metadata, with 3
    ''' as the fallback, and is used to split vgarRow(5) in BeginValidateStatusSach.
    ''' </summary>
    Private Shared ReadOnly _sstIdLength As Integer = GetSSTIdLength()
    ''' <summary>
    ''' Cache of dynamic column infos keyed by lookup context. It is static and shared by every
    ''' document, so all access goes through SyncLock.
    ''' </summary>
    Private Shared ReadOnly _dynamicColumnInfos As New Dictionary(Of String, ObroFen.Data.Validation.ColumnInfoCollection.ColumnInfo)
    ''' <summary>
    ''' Pattern for NUZ values: two digits or two hyphens, then a slash, then J, N or a hyphen. It
    ''' is not anchored, so '12/J' and 'x12/Jx' pass while '1/J' fails.
    ''' </summary>
    Private Shared ReadOnly _regExNUZ As New Regex("(\d{2}|--)\/[JN\-]")

    Public Shared Sub AppendRequests(vc As ObroFen.Data.Validation.ValidationContext, knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector, rAkte As AKTEView.AKTETable.AKTERow)
      AppendK049AKTERequests(vc, knnnRC, rAkte)
      AppendK067Requests(vc, knnnRC, rAkte)
    End Sub

    ''' <summary>
    ''' Queues a text-id lookup for each editable text entry whose id and value are both filled. The
    ''' value column travels as callback state so OnK049AkteReceived can place its errors;
    ''' valueColumn is Nothing when the document has no C01TEXTEID table.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
    Private Shared Sub AppendK049AKTERequests(vc As ObroFen.Data.Validation.ValidationContext, knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector, rAkte As AKTEView.AKTETable.AKTERow)
      Dim valueColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("C01TEXTEID"), AKTEST24View.C01TEXTEIDTable)?.VALUEDBColumn
      For Each rSt24 As AKTEST24View.AKTEST24Table.AKTEST24Row In rAkte.AKTEST24_Rows
        If EditAllowed(rSt24.C01TEXTEID_Row, valueColumn) Then
          Dim textId As String = rSt24.C01TEXTEID
          If Not String.IsNullOrEmpty(textId) AndAlso Not String.IsNullOrEmpty(rSt24.C01TEXTEVALUE) Then
            vc.AddKNNNRequest(rSt24.C01TEXTEID_Row, knnnRC.AddRequest(KNNNRequestAttribute.P6AKTEInitializer._tiK049AKTE, textId), _onK049AkteReceivedHandlerId, False, valueColumn)
          End If
        End If
      Next
    End Sub

    ''' <summary>
    ''' Queues a lookup for each editable K067 entry with a filled value. One document-level error
    ''' is reported when none was queued, which also happens when entries exist but are all empty or
    ''' locked.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
    Private Shared Sub AppendK067Requests(vc As ObroFen.Data.Validation.ValidationContext, knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector, rAkte As AKTEView.AKTETable.AKTERow)
      Dim valueColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("K067ID"), AKTEST04View.K067IDTable)?.VALUEDBColumn
      Dim requestAdded As Boolean = False
      For Each rSt04 As AKTEST04View.AKTEST04Table.AKTEST04Row In rAkte.AKTEST04_Rows
        Dim k067Row As AKTEST04View.K067IDTable.K067IDRow = rSt04.K067ID_Row
        Dim k067Id As String = k067Row.VALUEDB
        If Not String.IsNullOrEmpty(k067Id) AndAlso EditAllowed(k067Row, valueColumn) Then
          requestAdded = True
          vc.AddKNNNRequest(k067Row, knnnRC.AddRequest(KNNNRequestAttribute.P6AKTEInitializer._tiK067, k067Id), _onK067ReceivedHandlerId, False, valueColumn)
        End If
      Next
      If Not requestAdded Then
        AddError(vc.ValidationResults, GetMsg("~~~~~~~~MFNAKTE_003"), Nothing, Nothing)
      End If
    End Sub

    Public Shared Sub BeginValidate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow, vgarRow As Object())
      BeginValidateStatusSach(vc, rAkte, vgarRow)
    End Sub

    ''' <summary>
    ''' Derives STATUSSACH from the VGAR row when the field is editable. vgarRow(5) is split into
    ''' (id, value) pairs of width _sstIdLength. Entries are tested from the last down to index 1,
    ''' and entry 0 is the default. The first matching entry, counting from the end, sets its value
    ''' and ends the method if that value is non-empty; an empty value falls through to the default.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
    Private Shared Sub BeginValidateStatusSach(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow, vgarRow As Object())
      Dim sstIdFound As Boolean
      Dim statusSachRow As AKTEView.STATUSSACHTable.STATUSSACHRow = rAkte.STATUSSACH_Row
      Dim statusSachTable As AKTEView.STATUSSACHTable = DirectCast(statusSachRow.Table, AKTEView.STATUSSACHTable)
      If vgarRow IsNot Nothing AndAlso EditAllowed(statusSachRow, statusSachTable.VALUEDBColumn) Then
        ' A '+' in position 4 switches matching to either-or mode; position 1 says whether AMTAZ
        ' may be empty.
        Dim sstModeOrElse As Boolean = "+".Equals(vgarRow(4))
        Dim sstReferenceIsOptional As Boolean = CBool(vgarRow(1))
        Dim sstIds As (String, String)() = ObroFen.Data.Specialized.ModelDocument.SplitIdBer(CStr(vgarRow(5)), _sstIdLength)
        Dim count As Integer = sstIds.Length
        For index As Integer = count - 1 To 1 Step -1
          Dim value As String = sstIds(index).Item1
          If Not String.IsNullOrEmpty(value) Then
            sstIdFound = True
            If BeginValidateStatusSachSStIdMatches(rAkte, value, sstModeOrElse, sstReferenceIsOptional) Then
              value = sstIds(index).Item2
              statusSachRow.VALUEDB = value
              If Not String.IsNullOrEmpty(value) Then
                Exit Sub
              End If
              Exit For
            End If
          End If
        Next
        ' When any non-empty id was seen, the default always overwrites, so a list with no match
        ' resets the field; when no id was seen, the default fills only an empty field. Example:
        ' pairs ('', 'A'), ('X1', 'B'), ('X2', '') give 'B' if only X1 matches, and 'A' if nothing
        ' matches or if X2 matches, since X2 sets '' first.
        If count <> 0 Then
          If sstIdFound OrElse String.IsNullOrEmpty(statusSachRow.VALUEDB) Then
            statusSachRow.VALUEDB = sstIds(0).Item2
          End If
        End If
      End If
    End Sub

    ''' <summary>
    ''' Tests whether an id's condition holds for the row. Only 'C18' has its own test, which passes
    ''' when any AKTEST17 row has ERGDATEINR set. Every id, C18 included when that test fails, then
    ''' depends on the AKTEST12 rows. In either-or mode, a row with AMTAZ or AMTDT set is enough;
    ''' otherwise a row needs AMTDT set and, unless the reference is optional, AMTAZ too.
    ''' </summary>
    Private Shared Function BeginValidateStatusSachSStIdMatches(rAkte As AKTEView.AKTETable.AKTERow, sstId As String, sstModeOrElse As Boolean, sstReferenceIsOptional As Boolean) As Boolean
      If sstId = "C18" Then
        For Each rSt17 As AKTEST17View.AKTEST17Table.AKTEST17Row In rAkte.AKTEST17_Rows
          If rSt17.ERGDATEINR > Date.MinValue Then
            Return True
          End If
        Next
      End If
      For Each rSt12 As AKTEST12View.AKTEST12Table.AKTEST12Row In rAkte.AKTEST12_Rows
        ' In either-or mode each row either continues or returns here, so the check below is
        ' reached only outside that mode.
        If sstModeOrElse Then
          If String.IsNullOrEmpty(rSt12.AMTAZ) AndAlso rSt12.AMTDT <= Date.MinValue Then
            Continue For
          End If
          Return True
        End If
        If sstReferenceIsOptional OrElse Not String.IsNullOrEmpty(rSt12.AMTAZ) Then
          If rSt12.AMTDT > Date.MinValue Then
            Return True
          End If
        End If
      Next
      Return False
    End Function

    ''' <summary>
    ''' Returns one column info per lookup context, creating it on first use with handler number
    ''' isC01TexteIdBer so that missing values are reported through OnFailure. The lock guards the
    ''' shared dictionary against concurrent callers.
    ''' </summary>
    Private Shared Function GetOrCreateDynamicColumnInfo(context As String) As ObroFen.Data.Validation.ColumnInfoCollection.ColumnInfo
      Dim info As ObroFen.Data.Validation.ColumnInfoCollection.ColumnInfo = Nothing
      SyncLock _dynamicColumnInfos
        If Not _dynamicColumnInfos.TryGetValue(context, info) Then
          info = ObroFen.Data.Validation.ColumnInfoCollection.ColumnInfo.GetOrCreateDynamicInstance("P6.AKTE", "C01TEXTEIDBER", "VALUEDB", MissingRefIDHandler.isC01TexteIdBer, context)
          _dynamicColumnInfos(context) = info
        End If
      End SyncLock
      Return info
    End Function

    ''' <summary>
    ''' Falls back to 3 when the VGAR context, table or column is not registered.
    ''' </summary>
    Private Shared Function GetSSTIdLength() As Integer
      Dim info As ObroFen.Data.Validation.ColumnInfoCollection.ColumnInfo = ObroFen.Data.Validation.ColumnInfoCollection.Context("P6.VGAR")?.Table("VGAR")?.ColumnInfo("SSTIDBER")
      If info IsNot Nothing Then
        Return info.IdLength
      End If
      Return 3
    End Function

    ''' <summary>
    ''' Callback for a text-id lookup. itemArray(4) names the context the value must belong to, and
    ''' itemArray(1) says whether the value is one item or a space-separated list. Empty and 'KYR'
    ''' contexts are skipped. For each item, five-character contexts get no check, three-character
    ''' contexts only the NUZ pattern check, and any other length is looked up against the 'P6.'
    ''' plus upper-case context column info; for example, context 'ab' gives 'P6.AB'.
    ''' </summary>
    Private Shared Sub OnK049AkteReceived(vc As ObroFen.Data.Validation.ValidationContext, affectedRow As ObroFen.Data.ModelRow, itemArray As Object(), knnnRequestId As Integer, state As Object)
      Dim context As String = CStr(itemArray(4))
      If Not String.IsNullOrEmpty(context) AndAlso context <> "KYR" Then
        Dim textRow As AKTEST24View.C01TEXTEIDTable.C01TEXTEIDRow = DirectCast(affectedRow, AKTEST24View.C01TEXTEIDTable.C01TEXTEIDRow)
        Dim contextLength As Integer = context.Length
        ' Splitting on single spaces yields empty items for repeated spaces; those are skipped
        ' below.
        Dim values As String() = If(CInt(itemArray(1)) <> 0, New String() {textRow.VALUEDB.Trim()}, textRow.VALUEDB.Split(" "c))
        For index As Integer = 0 To values.Length - 1
          If Not String.IsNullOrEmpty(values(index)) Then
            Select Case contextLength
              Case 5
                Continue For
              Case 3
                ' Only NUZ has a format check; other three-character contexts pass without one.
                If context = "NUZ" AndAlso Not _regExNUZ.Match(values(index)).Success Then
                  AddError(vc.ValidationResults, GetMsg("~~~~~~~~MFNAWERTFELDUNG", values(index), textRow.VALUEDB), affectedRow.RowIdentifier, DirectCast(state, ObroFen.Data.ModelColumn))
                End If
                Continue For
            End Select
            vc.AddRequest(affectedRow, GetOrCreateDynamicColumnInfo("P6." & context.ToUpperInvariant()), values(index), False)
          End If
        Next
      End If
    End Sub

    ''' <summary>
    ''' A zero in itemArray(1) of the K067 result is reported as an error on the requested row,
    ''' naming itemArray(0).
    ''' </summary>
    Private Shared Sub OnK067Received(vc As ObroFen.Data.Validation.ValidationContext, affectedRow As ObroFen.Data.ModelRow, itemArray As Object(), knnnRequestId As Integer, state As Object)
      If CInt(itemArray(1)) = 0 Then
        AddError(vc.ValidationResults, GetMsg("AKTEP00 MEABASISBEAERL", CStr(itemArray(0))), affectedRow.RowIdentifier, DirectCast(state, ObroFen.Data.ModelColumn))
      End If
    End Sub

    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow, vgarRow As Object())
      ValidateHerkunft(vc, rAkte, vgarRow)
      ValidateBearbeiter(vc, rAkte)
    End Sub

    ''' <summary>
    ''' For each role that the VGARST01 lookup lists for this row (role id at position 4, role name
    ''' at position 5), the first AKTEST04 entry with that role must carry a K067ID. No entry gives
    ''' an error without a location. An entry with an empty K067ID gives an error on the K067 row's
    ''' primary key column.
    ''' </summary>
    Private Shared Sub ValidateBearbeiter(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow)
      Dim roleIds As New List(Of String)
      Dim requestId As Integer
      Dim roleId As String
      For Each rSt04 As AKTEST04View.AKTEST04Table.AKTEST04Row In rAkte.AKTEST04_Rows
        roleId = rSt04.BEAROLLENID
        roleIds.Add(roleId)
      Next
      ' The id stored by AppendRequests is read with rAkte.RowIndex; a negative id means no
      ' request was made and skips the check.
      requestId = vc.Value(KNNNRequestAttribute.P6AKTEInitializer._tiVGARST01, rAkte.RowIndex)
      If requestId > -1 Then
        For Each vgarSt01Row As Object() In vc.KNNNRequestCollector.GetItemArrays(requestId)
          Dim requiredRoleId As String = CStr(vgarSt01Row(4))
          Dim roleName As String = CStr(vgarSt01Row(5))
          Dim beaRow As AKTEST04View.AKTEST04Table.AKTEST04Row = GetBea(rAkte, requiredRoleId)
          If beaRow Is Nothing OrElse String.IsNullOrEmpty(beaRow.K067ID) Then
            Dim msg As String = String.Format(My.Resources.Akte.AKTE_NoBeaForRole, requiredRoleId, roleName, rAkte.VGART)
            If beaRow Is Nothing Then
              AddError(vc.ValidationResults, msg, Nothing, Nothing)
            Else
              AddError(vc.ValidationResults, msg, beaRow.K067ID_Row.RowIdentifier, DirectCast(beaRow.K067ID_Row.Table, PO7DataClassLibrary.BaseTypes.P6.K067.K067View.K067Table).PrimaryKeyColumn)
            End If
          End If
        Next
      End If
    End Sub

    ''' <summary>
    ''' Returns the first AKTEST04 entry with the role id, or Nothing, so only the first of several
    ''' entries with the same role is checked.
    ''' </summary>
    Private Shared Function GetBea(rAkte As AKTEView.AKTETable.AKTERow, roleid As String) As AKTEST04View.AKTEST04Table.AKTEST04Row
      For Each rSt04 As AKTEST04View.AKTEST04Table.AKTEST04Row In rAkte.AKTEST04_Rows
        If rSt04.BEAROLLENID = roleid Then
          Return rSt04
        End If
      Next
      Return Nothing
    End Function

    ''' <summary>
    ''' Queues an origin lookup for each part of HERKUNFT split on '/'. This happens only when the
    ''' field is editable, LANDSL is 'WO', HERKUNFT is filled and VGAR position 6 is 'MK'; a missing
    ''' VGAR row gives Nothing, which does not equal 'MK'. Example: 'DE//FR' queues 'DE' and 'FR',
    ''' and the empty middle part is skipped.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
    Private Shared Sub ValidateHerkunft(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow, vgarRow As Object())
      If EditAllowed(rAkte, DirectCast(rAkte.Table, AKTEView.AKTETable).HERKUNFTColumn) AndAlso rAkte.LANDSL = "WO" AndAlso Not String.IsNullOrEmpty(rAkte.HERKUNFT) Then
        If vgarRow?(6) = "MK" Then
          Dim herkunftItems As String() = rAkte.HERKUNFT.Split("/"c)
          For index As Integer = 0 To herkunftItems.Length - 1
            Dim herkunft As String = herkunftItems(index)
            If Not String.IsNullOrEmpty(herkunft) Then
              vc.AddRequest(rAkte, _ciHerkunft, herkunft, False)
            End If
          Next
        End If
      End If
    End Sub
  End Class

  ''' <summary>
  ''' Address rules for the AKTEST09 entries of a main row. Each editable address and its contact
  ''' part are looked up with a handler object as callback state, and post types and AVART are
  ''' checked directly. The handlers of one entry share a small integer array.
  ''' </summary>
  Private Class C02
    Private Shared ReadOnly _onAdrsReceivedHandlerId As Integer = ObroFen.Data.Validation.ValidationContext.AddKNNNReceivedHandler(AddressOf OnAdrsReceived)

    Public Shared Sub AppendRequests(vc As ObroFen.Data.Validation.ValidationContext, knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector, rAkte As AKTEView.AKTETable.AKTERow, mainRowIndex As Integer)
      Dim adrsColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("ADRS"), AKTEST09View.ADRSTable).VALUEDBColumn
      ' CreateInstance reassigns this for the main address of each entry, then it is handed to
      ' that entry's contact-part handler, so both handlers of one entry work on the same array.
      Dim additionalIntegerValues As Integer() = Nothing
      For Each rSt09 As AKTEST09View.AKTEST09Table.AKTEST09Row In rAkte.AKTEST09_Rows
        Dim adrsRow As AKTEST09View.ADRSTable.ADRSRow = rSt09.ADRS_Row
        Dim adrsPKey As String = adrsRow.VALUEDB
        If Not String.IsNullOrEmpty(adrsPKey) AndAlso EditAllowed(adrsRow, adrsColumn) Then
          Dim adrsApRow As AKTEST09View.ADRSAPTable.ADRSAPRow = rSt09.ADRSAP_Row
          Dim ap As String = adrsApRow.VALUEDB
          Dim requestId As Integer = knnnRC.AddRequest(KNNNRequestAttribute.P6AKTEInitializer._tiADRS, adrsPKey)
          ' The main handler gets the contact part text as its mainOrAP value; the contact-part
          ' handler below gets the main address key instead.
          Dim handler As AdrsReceivedHandler = AdrsReceivedHandler.CreateInstance(knnnRC, rSt09, rAkte.STATUSAKT, False, ap, mainRowIndex, additionalIntegerValues)
          vc.AddKNNNRequest(adrsRow, requestId, _onAdrsReceivedHandlerId, False, handler)
          ' Group patterns of up to three characters, such as 'A12', and '000' get no lookup of
          ' their own; CheckMainAdrs checks group patterns against the main address data.
          If Not String.IsNullOrEmpty(ap) AndAlso Not IsGroupMatch(ap) AndAlso ap <> "000" Then
            Dim apRequestId As Integer = knnnRC.AddRequest(KNNNRequestAttribute.P6AKTEInitializer._tiADRS, CreateAdrsPKey(adrsPKey, ap))
            Dim apHandler As AdrsReceivedHandler = AdrsReceivedHandler.CreateInstance(knnnRC, rSt09, rAkte.STATUSAKT, True, adrsPKey, mainRowIndex, additionalIntegerValues)
            vc.AddKNNNRequest(adrsApRow, apRequestId, _onAdrsReceivedHandlerId, True, apHandler)
          End If
        End If
      Next
    End Sub

    ''' <summary>
    ''' Builds the key for a contact-part lookup. A part longer than three characters is a key of
    ''' its own, cut to six characters and trimmed at the end. A shorter part is appended to the
    ''' main key after that key is padded or cut to six characters. Examples: main 'AB12' with part
    ''' '01' gives 'AB12  01'; part 'ABCDEFGH' gives 'ABCDEF'.
    ''' </summary>
    Private Shared Function CreateAdrsPKey(mainAdrsPKey As String, ap As String) As String
      If ap.Length > 3 Then
        Return If(ap.Length > 6, ap.Substring(0, 6), ap).TrimEnd()
      Else
        Dim length As Integer = mainAdrsPKey.Length
        If length < 6 Then
          mainAdrsPKey = mainAdrsPKey.PadRight(6)
        ElseIf length > 6 Then
          mainAdrsPKey = mainAdrsPKey.Substring(0, 6)
        End If
        Return mainAdrsPKey & ap
      End If
    End Function

    ''' <summary>
    ''' True when the text is 2 to maxLength characters long, starts with a non-digit and continues
    ''' with digits only: 'A12' passes, while '12', 'A' and 'A1B' do not. CheckAP and CheckMainAdrs
    ''' pass the text's own length, so there any length from 2 up is accepted.
    ''' </summary>
    Private Shared Function IsGroupMatch(ap As String, Optional maxLength As Integer = 3) As Boolean
      If Not String.IsNullOrEmpty(ap) Then
        Dim length As Integer = ap.Length
        If length > 1 AndAlso length <= maxLength AndAlso Not Char.IsDigit(ap(0)) Then
          For index As Integer = 1 To length - 1
            If Not Char.IsDigit(ap(index)) Then
              Return False
            End If
          Next
          Return True
        End If
      End If
      Return False
    End Function

    Private Shared Sub OnAdrsReceived(vc As ObroFen.Data.Validation.ValidationContext, affectedRow As ObroFen.Data.ModelRow, itemArray As Object(), knnnRequestId As Integer, state As Object)
      ' The handler object created in AppendRequests comes back as state and does the work.
      DirectCast(state, AdrsReceivedHandler).OnReceived(vc, affectedRow, itemArray, knnnRequestId)
    End Sub

    ''' <summary>
    ''' AVART must be 'A' or 'V' when it is filled and editable. The post-type checks run for every
    ''' entry, whatever AVART's edit permission.
    ''' </summary>
    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow)
      Dim avArtColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("AKTEST09"), AKTEST09View.AKTEST09Table).AVARTColumn
      For Each rSt09 As AKTEST09View.AKTEST09Table.AKTEST09Row In rAkte.AKTEST09_Rows
        If EditAllowed(rSt09, avArtColumn) Then
          Dim avArt As String = rSt09.AVART
          If Not String.IsNullOrEmpty(avArt) Then
            If avArt.Length <> 1 OrElse (avArt <> "A" AndAlso avArt <> "V") Then
              AddError(vc.ValidationResults, GetMsg("~~~~~~~~MFNAWERTUNG", GetMsg("~~~~~~~~MKONAVCAP")), rSt09.RowIdentifier, avArtColumn)
            End If
          End If
        End If
        ValidatePostArt(vc, rSt09.POSTART1_Row, DirectCast(rSt09.POSTART1_Row.Table, AKTEST09View.POSTART1Table).VALUEDBColumn, rSt09.POSTART1)
        ValidatePostArt(vc, rSt09.POSTART2_Row, DirectCast(rSt09.POSTART2_Row.Table, AKTEST09View.POSTART2Table).VALUEDBColumn, rSt09.POSTART2)
      Next
    End Sub

    Public Shared Sub ValidatePostArt(vc As ObroFen.Data.Validation.ValidationContext, postartRow As ObroFen.Data.ModelRow, postArtColumn As ObroFen.Data.ModelColumn, postartvalue As String)
      ' Only editable, filled post types are looked up; OnFailure reports a missing one under
      ' ciAdrsPostArtBer.
      If EditAllowed(postartRow, postArtColumn) AndAlso Not String.IsNullOrEmpty(postartvalue) Then
        vc.AddRequest(postartRow, _ciAdrsPostArtBer, postartvalue, False)
      End If
    End Sub

    ''' <summary>
    ''' Callback state for one address or contact-part lookup; invokeRequired is False for the main
    ''' address and True for the contact part. In the shared array, slot 0 holds the function lookup
    ''' id or a code (-1 empty and editable, -2 empty and locked, -3 filled but locked). Slot 1
    ''' holds the main row index, Integer.MinValue, or closed-state flags.
    ''' </summary>
    Private Class AdrsReceivedHandler
      Private ReadOnly _invokeRequired As Boolean
      Private _knnnRequestId As Integer
      Private ReadOnly _additionalIntegerValues As Integer()
      Private ReadOnly _akteST09Row As AKTEST09View.AKTEST09Table.AKTEST09Row
      ''' <summary>
      ''' Set by OnReceived before any message helper runs, since those helpers place their messages
      ''' on this row.
      ''' </summary>
      Private _affectedRow As ObroFen.Data.ModelRow
      Private ReadOnly _mainOrAP As String

      Private Sub New(knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector, akteST09Row As AKTEST09View.AKTEST09Table.AKTEST09Row, invokeRequired As Boolean, mainOrAP As String, mainRowIndex As Integer, additionalIntegerValues As Integer())
        _invokeRequired = invokeRequired
        _mainOrAP = mainOrAP
        _akteST09Row = akteST09Row
        _additionalIntegerValues = additionalIntegerValues
      End Sub

      ''' <summary>
      ''' The main-address call creates a new two-slot array. It puts AddK035Request's result into
      ''' slot 0 and the main row index into slot 1, or Integer.MinValue when STATUSAKT is empty;
      ''' Integer.MinValue equals enumIsClosedState.solved, so no status lookup happens for that
      ''' entry. The array goes back through the ByRef parameter to the contact-part call, which
      ''' reuses it.
      ''' </summary>
      Public Shared Function CreateInstance(knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector, akteST09Row As AKTEST09View.AKTEST09Table.AKTEST09Row, statusAkt As String, invokeRequired As Boolean, mainOrAP As String, mainRowIndex As Integer, ByRef additionalIntegerValues As Integer()) As AdrsReceivedHandler
        If Not invokeRequired Then
          additionalIntegerValues = New Integer() {AddK035Request(knnnRC, akteST09Row.FUNKTION_Row), If(String.IsNullOrEmpty(statusAkt), Integer.MinValue, mainRowIndex)}
        End If
        Return New AdrsReceivedHandler(knnnRC, akteST09Row, invokeRequired, mainOrAP, mainRowIndex, additionalIntegerValues)
      End Function

      ''' <summary>
      ''' Handles one lookup result. The contact part goes through CheckAP, which can end the
      ''' handling. The main address records whether it is closed and goes through CheckMainAdrs.
      ''' Both then run CheckK035 unless CheckAP ended the handling.
      ''' </summary>
      Public Sub OnReceived(vc As ObroFen.Data.Validation.ValidationContext, affectedRow As ObroFen.Data.ModelRow, itemArray As Object(), knnnRequestId As Integer)
        Dim knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector = vc.KNNNRequestCollector
        _affectedRow = affectedRow
        _knnnRequestId = knnnRequestId
        ' A '+' in position 4 of the result marks the address as closed; a missing result counts
        ' as not closed.
        Dim adrsIsClosed As Boolean = itemArray IsNot Nothing AndAlso itemArray(4) = "+"
        ' Once the main row's case is closed, closed addresses are no longer reported.
        Dim checkLogicalRemovals As Boolean = If(CaseIsClosed(vc, knnnRC), False, adrsIsClosed)
        Dim skipCheckK035 As Boolean
        If _invokeRequired Then
          If CheckAP(vc, knnnRC, itemArray, checkLogicalRemovals, skipCheckK035) Then
            Exit Sub
          End If
        Else
          ' Both flag values include the valid bits (mainAdrsIsClosed is mainAdrsIsValid plus one
          ' more bit), so from here on the valid test in CheckAP and GetMainAdrsAnspGrLfdNrBer
          ' passes for this entry.
          _additionalIntegerValues(ciIsClosedStateIndex) = _additionalIntegerValues(ciIsClosedStateIndex) Or If(adrsIsClosed, enumIsClosedState.mainAdrsIsClosed, enumIsClosedState.mainAdrsIsValid)
          CheckMainAdrs(vc, itemArray)
        End If
        CheckK035(vc, knnnRC, checkLogicalRemovals, skipCheckK035)
      End Sub

      Private Sub AddAdrsFunctionDoesNotExist(vc As ObroFen.Data.Validation.ValidationContext, knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector, adrsFunctionIndex As Integer, requestId As Integer)
        Dim refId As String = knnnRC.GetRefId(requestId)
        AddError(vc.ValidationResults, GetMsg("~~~~~~~~MFNAID", refId, Nothing, GetMsg("~~~~~~~~M~~~K035")), _akteST09Row.RowIdentifier, DirectCast(_akteST09Row.FUNKTION_Row.Table, AKTEST09View.FUNKTIONTable).VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Reports a closed address as an error or a warning. For the contact part, the message names
      ''' the main key and the part and is placed on the ADRSAP column; for the main address, it
      ''' names the request's ref id and is placed on the ADRS column.
      ''' </summary>
      Private Sub AddAdrsIsClosedMessage(vc As ObroFen.Data.Validation.ValidationContext, isError As Boolean)
        Dim column As ObroFen.Data.ModelColumn
        Dim msg As String
        If _invokeRequired Then
          msg = GetMsg("~~~~~~~~MFNADRS_010", _mainOrAP, DirectCast(_affectedRow, AKTEST09View.ADRSAPTable.ADRSAPRow).VALUEDB)
          column = DirectCast(_affectedRow.Table, AKTEST09View.ADRSAPTable).VALUEDBColumn
        Else
          msg = GetMsg("~~~~~~~~MFNADRS_010", vc.KNNNRequestCollector.GetRefId(_knnnRequestId))
          column = DirectCast(_affectedRow.Table, AKTEST09View.ADRSTable).VALUEDBColumn
        End If
        If isError Then
          AddError(vc.ValidationResults, msg, _affectedRow.RowIdentifier, column)
        Else
          AddWarning(vc.ValidationResults, msg, _affectedRow.RowIdentifier, column)
        End If
      End Sub

      ''' <summary>
      ''' Returns the function lookup request id, or a negative code when no lookup is made: -1 for
      ''' an empty editable function, -2 for an empty locked one and -3 for a filled locked one.
      ''' FirstAdrsFunctionIndex and CheckK035 interpret these codes.
      ''' </summary>
      Private Shared Function AddK035Request(knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector, functionRow As AKTEST09View.FUNKTIONTable.FUNKTIONRow) As Integer
        Dim requestId As Integer
        Dim valueColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Dim functionId As String
        Dim canEdit As Boolean
        valueColumn = DirectCast(functionRow.TryGetColumn("VALUEDB", functionRow), ObroFen.Data.Generic.ModelColumn(Of String))
        functionId = functionRow.VALUEDB
        canEdit = EditAllowed(functionRow, valueColumn)
        If String.IsNullOrEmpty(functionId) Then
          requestId = If(canEdit, -1, -2)
        ElseIf canEdit Then
          requestId = knnnRC.AddRequest(KNNNRequestAttribute.P6AKTEInitializer._tiK035, functionId)
        Else
          requestId = -3
        End If
        Return requestId
      End Function

      ''' <summary>
      ''' Resolves, once per shared array, whether the main row's case is closed. A non-negative
      ''' slot 1 is still the main row index, so the stored K493 request id is read: -1 becomes
      ''' solved, and a found row with a true position 1 becomes caseIsClosed, otherwise solved. The
      ''' result replaces the stored id in vc.Value, so other entries of the same main row read a
      ''' value below -1 and reuse it without a lookup.
      ''' </summary>
      Private Function CaseIsClosed(vc As ObroFen.Data.Validation.ValidationContext, knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector) As Boolean
        Dim state As Integer = _additionalIntegerValues(ciIsClosedStateIndex)
        If state > -1 Then
          Dim mainRowIndex As Integer = state
          state = vc.Value(KNNNRequestAttribute.P6AKTEInitializer._tiK493, mainRowIndex)
          ' Values below -1 are flags already written by an earlier entry of this main row; every
          ' flag value has the sign bit set, so none of them passes this test.
          If state >= -1 Then
            If state = -1 Then
              state = enumIsClosedState.solved
            Else
              Dim k493Row As Object() = knnnRC.ItemArray(state)
              state = If(k493Row IsNot Nothing AndAlso CBool(k493Row(1)), enumIsClosedState.caseIsClosed, enumIsClosedState.solved)
            End If
            vc.Value(KNNNRequestAttribute.P6AKTEInitializer._tiK493, mainRowIndex) = state
          End If
          _additionalIntegerValues(ciIsClosedStateIndex) = state
        End If
        ' solved (Integer.MinValue) lacks the low bit, so only caseIsClosed, or a value that
        ' contains its bits, yields True.
        Return (state And enumIsClosedState.caseIsClosed) = enumIsClosedState.caseIsClosed
      End Function

      ''' <summary>
      ''' Checks a contact-part result and returns True to stop further checks. A part longer than
      ''' three characters that is a group pattern listed in position 6 of the main address ends the
      ''' handling when its own lookup found nothing. Any other missing result, or a long part whose
      ''' position 5 does not list the main key, is an error. After that, a valid main address ends
      ''' the checks unless closed addresses must still be reported and the main address is not
      ''' closed; then only missing function rows go unreported.
      ''' </summary>
      Private Function CheckAP(vc As ObroFen.Data.Validation.ValidationContext, knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector, itemArray As Object(), checkLogicalRemovals As Boolean, ByRef skipCheckK035 As Boolean) As Boolean
        Dim ap As String = DirectCast(_affectedRow, AKTEST09View.ADRSAPTable.ADRSAPRow).VALUEDB
        Dim apLength As Integer = ap.Length
        If apLength > 3 AndAlso IsGroupMatch(ap, apLength) AndAlso IsMatch(GetMainAdrsAnspGrLfdNrBer(knnnRC), ap) Then
          If itemArray Is Nothing Then
            Return True
          End If
        ElseIf itemArray Is Nothing OrElse (apLength > 3 AndAlso Not IsMatch(CStr(itemArray(5)), _mainOrAP)) Then
          AddError(vc.ValidationResults, GetMsg("~~~~~~~~MFNADRS_001", _mainOrAP, ap), _affectedRow.RowIdentifier, DirectCast(_affectedRow.Table, AKTEST09View.ADRSAPTable).VALUEDBColumn)
          Return True
        End If

        If (_additionalIntegerValues(ciIsClosedStateIndex) And enumIsClosedState.mainAdrsIsValid) = enumIsClosedState.mainAdrsIsValid Then
          If Not checkLogicalRemovals OrElse (_additionalIntegerValues(ciIsClosedStateIndex) And enumIsClosedState.mainAdrsIsClosed) = enumIsClosedState.mainAdrsIsClosed Then
            Return True
          End If
          skipCheckK035 = True
        ElseIf FirstAdrsFunctionIndex(_additionalIntegerValues) < -1 Then
          AddError(vc.ValidationResults, GetMsg("~~~~~~~~MFNAKTE_027", _mainOrAP), _akteST09Row.RowIdentifier, DirectCast(_akteST09Row.FUNKTION_Row.Table, AKTEST09View.FUNKTIONTable).VALUEDBColumn)
        End If
        Return False
      End Function

      ''' <summary>
      ''' Checks the function lookup in slot 0 when one was made. A missing row is reported unless
      ''' CheckAP asked to skip it. A row with a true position 1, while closed addresses are being
      ''' reported, gives an error and turns that check off. If the check is still on after the
      ''' loop, the closed address is reported as a warning. Example: a closed address whose
      ''' function row has position 1 False gives a warning; with True, it gives an error.
      ''' </summary>
      Private Sub CheckK035(vc As ObroFen.Data.Validation.ValidationContext, knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector, checkLogicalRemovals As Boolean, skipCheckK035 As Boolean)
        For adrsFunctionIndex As Integer = ciAdrsFunctionMinIndex To ciAdrsFunctionMaxIndex
          Dim requestId As Integer = _additionalIntegerValues(adrsFunctionIndex)
          If requestId >= 0 Then
            Dim k035Row As Object() = knnnRC.ItemArray(requestId)
            If k035Row Is Nothing Then
              If Not skipCheckK035 Then
                AddAdrsFunctionDoesNotExist(vc, knnnRC, adrsFunctionIndex, requestId)
              End If
            ElseIf checkLogicalRemovals AndAlso CBool(k035Row(1)) Then
              AddAdrsIsClosedMessage(vc, True)
              checkLogicalRemovals = False
              If skipCheckK035 Then
                Exit Sub
              End If
            End If
          End If
        Next
        If checkLogicalRemovals Then
          AddAdrsIsClosedMessage(vc, False)
        End If
      End Sub

      ''' <summary>
      ''' Main-address result. If the entry's contact part is a group pattern listed in position 6
      ''' of the address, slot 1 keeps only the case-closed bits plus the valid bits, which drops a
      ''' closed mark set just before. An empty editable function is reported, naming position 0 of
      ''' the address.
      ''' </summary>
      Private Sub CheckMainAdrs(vc As ObroFen.Data.Validation.ValidationContext, itemArray As Object())
        Dim anspGrLfdNrBer As String = CStr(itemArray(6))
        If Not String.IsNullOrEmpty(_mainOrAP) AndAlso IsGroupMatch(_mainOrAP, _mainOrAP.Length) AndAlso IsMatch(anspGrLfdNrBer, _mainOrAP) Then
          _additionalIntegerValues(ciIsClosedStateIndex) = (_additionalIntegerValues(ciIsClosedStateIndex) And enumIsClosedState.caseIsClosed) Or enumIsClosedState.mainAdrsIsValid
        End If
        If FirstAdrsFunctionIndex(_additionalIntegerValues) < -1 Then
          AddError(vc.ValidationResults, GetMsg("~~~~~~~~MFNAKTE_027", CStr(itemArray(0))), _akteST09Row.RowIdentifier, DirectCast(_akteST09Row.FUNKTION_Row.Table, AKTEST09View.FUNKTIONTable).VALUEDBColumn)
        End If
      End Sub

      ''' <summary>
      ''' Once the valid bits are set, returns position 6 of the main address result, found by type
      ''' and key (_mainOrAP holds the main key for a contact-part handler). Otherwise it returns
      ''' Nothing, which makes IsMatch fail.
      ''' </summary>
      Private Function GetMainAdrsAnspGrLfdNrBer(knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector) As String
        If (_additionalIntegerValues(ciIsClosedStateIndex) And enumIsClosedState.mainAdrsIsValid) = enumIsClosedState.mainAdrsIsValid Then
          Dim mainAdrsRow As Object() = knnnRC.ItemArray(KNNNRequestAttribute.P6AKTEInitializer._tiADRS, _mainOrAP)
          Return CStr(mainAdrsRow?(6))
        End If
        Return Nothing
      End Function

      ''' <summary>
      ''' Scans the function slots: -2 is ignored, the first -1 is remembered as its index with the
      ''' sign bit set, and any other value returns its index at once. With one slot, -1 gives
      ''' Integer.MinValue (below -1: an empty editable function), -2 gives -1, and -3 or a request
      ''' id gives 0.
      ''' </summary>
      <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Private Shared Function FirstAdrsFunctionIndex(additionalIntegerValues As Integer()) As Integer
        Dim firstIndex As Integer = -1
        For index As Integer = ciAdrsFunctionMinIndex To ciAdrsFunctionMaxIndex
          Dim requestId As Integer = additionalIntegerValues(index)
          If requestId <> -2 Then
            If requestId = -1 Then
              If firstIndex = -1 Then
                firstIndex = index Or Integer.MinValue
              End If
            Else
              firstIndex = index
              Exit For
            End If
          End If
        Next
        Return firstIndex
      End Function

      ''' <summary>
      ''' Looks for the value enclosed in '¤' delimiters, so the list must carry the delimiter on
      ''' both sides of each entry: '¤A1¤B2¤' matches 'B2' but not 'B'.
      ''' </summary>
      Private Shared Function IsMatch(berContent As String, value As String) As Boolean
        Return Not String.IsNullOrEmpty(berContent) AndAlso berContent.IndexOf("¤" & value & "¤") >= 0
      End Function

      ''' <summary>
      ''' Every value carries the sign bit, so the flags are negative and cannot be mistaken for a
      ''' row index, or for a request id of -1 or more, in slot 1 or in vc.Value. solved is the sign
      ''' bit alone, and mainAdrsIsClosed contains the mainAdrsIsValid bits.
      ''' </summary>
      <Flags>
      Private Enum enumIsClosedState As Integer
        caseIsClosed = &H80000001
        mainAdrsIsValid = &H80000002
        mainAdrsIsClosed = &H80000006
        solved = &H80000000
      End Enum
    End Class
  End Class

  Private Class C03
    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow)
    End Sub
  End Class

  ''' <summary>
  ''' Rules on the BENLAENDER groups of AKTEST08. Country codes are parsed and looked up, malformed
  ''' items and duplicates within one status are errors, and codes that the agreement does not cover
  ''' are warnings.
  ''' </summary>
  Private Class C04
    ''' <summary>
    ''' Queues an agreement lookup for each entry with a filled BENABKOMMEN. Every entry is stored
    ''' with its request id (-1 when empty) under _tiK070 and the row position, for Validate.
    ''' </summary>
    Public Shared Sub AppendRequests(vc As ObroFen.Data.Validation.ValidationContext, knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector, rAkte As AKTEView.AKTETable.AKTERow, mainRowIndex As Integer)
      Dim requests As New List(Of ObroFen.Data.KNNN.KNNNRequest(Of AKTEST08View.AKTEST08Table.AKTEST08Row))
      For Each rSt08 As AKTEST08View.AKTEST08Table.AKTEST08Row In rAkte.AKTEST08_Rows
        Dim agreement As String = rSt08.BENABKOMMEN
        Dim requestId As Integer = If(String.IsNullOrEmpty(agreement), -1, knnnRC.AddRequest(KNNNRequestAttribute.P6AKTEInitializer._tiK070, agreement))
        requests.Add(New ObroFen.Data.KNNN.KNNNRequest(Of AKTEST08View.AKTEST08Table.AKTEST08Row)(requestId, rSt08))
      Next
      vc.[Object](KNNNRequestAttribute.P6AKTEInitializer._tiK070, mainRowIndex) = requests
    End Sub

    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow, mainRowIndex As Integer, vgarRow As Object())
      Dim firm As String = vc.Document.Firm
      Dim groups As New List(Of BenLndGroup)
      ' Groups are numbered from 1 in entry order; the number appears in duplicate messages.
      Dim rowNum As Integer = 1
      Dim knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector = vc.KNNNRequestCollector
      Dim requests As List(Of ObroFen.Data.KNNN.KNNNRequest(Of AKTEST08View.AKTEST08Table.AKTEST08Row)) = DirectCast(vc.[Object](KNNNRequestAttribute.P6AKTEInitializer._tiK070, mainRowIndex), List(Of ObroFen.Data.KNNN.KNNNRequest(Of AKTEST08View.AKTEST08Table.AKTEST08Row)))
      For index As Integer = 0 To requests.Count - 1
        Dim rSt08 As AKTEST08View.AKTEST08Table.AKTEST08Row = requests(index).Row
        Dim benLaender As String = rSt08.BENLAENDER
        Dim requestId As Integer = requests(index).RequestId
        Dim lndGroup As New BenLndGroup(firm, rAkte, benLaender, rSt08.BENABKOMMEN, If(requestId < 0, Nothing, knnnRC.ItemArray(requestId)), rSt08.BENSTATUS, rowNum)
        For Each landPKey As String In lndGroup.LandPKeys
          ' Each code, including both halves of an 'XX/YY' pair, is checked for existence;
          ' OnFailure reports missing ones under ciBenLndBer.
          vc.AddRequest(rAkte, _ciBenLndBer, landPKey, False)
        Next
        If lndGroup.InvalidItems.Count <> 0 Then
          ' Each malformed item gets its own document-level error.
          For Each invalidItem As String In lndGroup.InvalidItems
            AddError(vc.ValidationResults, GetMsg("~~~~~~~~MFNAKTE_013", invalidItem), Nothing, Nothing)
          Next
        Else
          benLaender = lndGroup.ToString()
        End If
        groups.Add(lndGroup)
        rowNum += 1
      Next
      ' Duplicates are checked unless VGAR position 6 is 'MK' and LANDSL is 'WO'; without a VGAR
      ' row they are always checked.
      If vgarRow Is Nothing OrElse Not (vgarRow(6) = "MK" AndAlso rAkte.LANDSL = "WO") Then
        For Each duplicate As (String, BenLndGroup, BenLndGroup) In BenLndGroup.GetDuplicatesGroupByStatus(groups)
          Dim msg As String = GetMsg("~~~~~~~~MFNAKTE_010", duplicate.Item1, CStr(duplicate.Item2.RowNum), CStr(duplicate.Item3.RowNum))
          AddError(vc.ValidationResults, msg, Nothing, Nothing)
        Next
      End If
      For index As Integer = 0 To groups.Count - 1
        Dim lndGroup As BenLndGroup = groups(index)
        ' Only groups whose agreement lookup returned a row are compared. The warning carries the
        ' codes, their count, the 1-based group number and the agreement.
        If lndGroup.K070Row IsNot Nothing Then
          Dim itemsNotInAgreement As ObroFen.Collections.Generic.ArrayBufferStruct(Of String) = lndGroup.GetItemsNotInAgreement()
          If itemsNotInAgreement.Count <> 0 Then
            Dim msg As String = GetMsg("~~~~~~~~MFNAKTE_011", String.Join(" ", itemsNotInAgreement.Items, 0, itemsNotInAgreement.Count), CStr(itemsNotInAgreement.Count), CStr(index + 1), lndGroup.Agreement)
            AddWarning(vc.ValidationResults, msg, Nothing, Nothing)
          End If
        End If
      Next
    End Sub

    ''' <summary>
    ''' Parses one BENLAENDER text into valid items, invalid items and the set of country keys to
    ''' look up, and keeps the agreement data needed to compare them.
    ''' </summary>
    Private Class BenLndGroup
      Public ReadOnly RowNum As Integer
      Public ReadOnly Agreement As String
      Private ReadOnly _akteRow As AKTEView.AKTETable.AKTERow
      Public ReadOnly BenLndBer As String
      Public ReadOnly InvalidItems As New HashSet(Of String)
      Public ReadOnly Items As New HashSet(Of String)
      Public ReadOnly K070Row As Object()
      Public ReadOnly LandPKeys As New HashSet(Of String)
      Public ReadOnly Status As String
      ''' <summary>
      ''' A valid item is two capital letters, optionally followed by '/' and two more, standing as
      ''' a whole word; any other run of non-blank characters is invalid. Matching is
      ''' case-sensitive. Example: 'DE, FR/IT deu' gives valid items DE and FR/IT and invalid items
      ''' ',' and 'deu'.
      ''' </summary>
      Private Shared ReadOnly _regEx As New Regex("((?<ValidItem>\b[A-Z]{2}(\/[A-Z]{2})?\b)|(?<InvalidItem>\S+))", RegexOptions.Multiline)

      Public Sub New(firm As String, mainRow As AKTEView.AKTETable.AKTERow, benLndBerText As String, agreementText As String, k070ItemArray As Object(), benStatus As String, groupRowNum As Integer)
        _akteRow = mainRow
        BenLndBer = benLndBerText
        Agreement = agreementText
        Status = benStatus
        RowNum = groupRowNum
        K070Row = k070ItemArray
        If Not String.IsNullOrEmpty(benLndBerText) Then
          For Each itemMatch As System.Text.RegularExpressions.Match In _regEx.Matches(benLndBerText)
            Dim invalidGroup As System.Text.RegularExpressions.Group = itemMatch.Groups("InvalidItem")
            If invalidGroup.Success Then
              InvalidItems.Add(invalidGroup.Value)
            Else
              Dim item As String = itemMatch.Groups("ValidItem").Value.ToUpper()
              Items.Add(item)
              ' A pair such as 'FR/IT' adds both 'FR' and 'IT' as keys, while the item itself
              ' stays 'FR/IT'.
              If item.Length = 2 Then
                LandPKeys.Add(item)
              Else
                LandPKeys.Add(item.Substring(0, 2))
                LandPKeys.Add(item.Substring(3))
              End If
            End If
          Next
        End If
      End Sub

      ''' <summary>
      ''' Returns the items that the agreement does not cover as of now. An item fails when the
      ''' country set built from positions 4 and 7 lacks it, or when CheckANMDate rejects it given
      ''' positions 5 to 8 and the two flags in position 1. Without items or without an agreement
      ''' row, the default buffer is returned.
      ''' </summary>
      Public Function GetItemsNotInAgreement() As ObroFen.Collections.Generic.ArrayBufferStruct(Of String)
        Dim result As ObroFen.Collections.Generic.ArrayBufferStruct(Of String)
        Dim checkDate As Date
        Dim landAll As ObroFen.Collections.Generic.AllowNullDictionary(Of String, String)
        If Items.Count <> 0 AndAlso K070Row IsNot Nothing Then
          checkDate = Date.Now
          landAll = PO7DataClassLibrary.BaseTypes.P6.K070.K070View.K070Table.K070Row.LandAll(CStr(K070Row(4)), CStr(K070Row(7)))
          result = New ObroFen.Collections.Generic.ArrayBufferStruct(Of String)(Items.Count)
          For Each item As String In Items
            If Not landAll.ContainsKey(item) OrElse Not PO7DataClassLibrary.BaseTypes.P6.K070.K070View.K070Table.K070Row.CheckANMDate(item, checkDate, CStr(K070Row(7)), CStr(K070Row(8)), (K070Row(1) And KNNNRequestAttribute.P6AKTEInitializer.K070Flags.prüfNotANMDat) = KNNNRequestAttribute.P6AKTEInitializer.K070Flags.prüfNotANMDat, (K070Row(1) And KNNNRequestAttribute.P6AKTEInitializer.K070Flags.anmDatVrHenTF) = KNNNRequestAttribute.P6AKTEInitializer.K070Flags.anmDatVrHenTF, CStr(K070Row(5)), CStr(K070Row(6))) Then
              result.Add(item)
            End If
          Next
        Else
          result = Nothing
        End If
        Return result
      End Function

      Public Overrides Function ToString() As String
        Return String.Join("  ", Items)
      End Function

      ''' <summary>
      ''' Yields (item, first group, later group) for each item that a later group lists under the
      ''' same status, compared without case; groups with an empty status are ignored. Example:
      ''' groups 1 and 2, both with status 'a' and item DE, yield (DE, 1, 2). A third such group
      ''' yields (DE, 1, 3), because the first group stays stored.
      ''' </summary>
      Public Shared Iterator Function GetDuplicatesGroupByStatus(benLndGroups As List(Of BenLndGroup)) As IEnumerable(Of (String, BenLndGroup, BenLndGroup))
        Dim statusTrie As New ObroFen.Collections.Generic.Trie(Of String, BenLndGroup)(StringComparer.OrdinalIgnoreCase)
        Dim existingGroup As BenLndGroup = Nothing
        For index As Integer = 0 To benLndGroups.Count - 1
          Dim currentGroup As BenLndGroup = benLndGroups(index)
          Dim groupStatus As String = currentGroup.Status
          If Not String.IsNullOrEmpty(groupStatus) Then
            Dim statusIndex As Integer = statusTrie.IndexOf(groupStatus)
            For Each item As String In currentGroup.Items
              Dim valueIndex As Integer = statusTrie.GetValue(statusIndex, item, existingGroup)
              If existingGroup Is Nothing Then
                statusTrie.Value(valueIndex) = currentGroup
              Else
                Yield (item, existingGroup, currentGroup)
              End If
            Next
          End If
        Next
      End Function
    End Class
  End Class

  Private Class C05
  End Class

  ''' <summary>
  ''' Queues a currency lookup for each editable, filled BTRWSL except '%', which is exempt.
  ''' </summary>
  Private Class C06
    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow)
      Dim btrWslColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("BTRWSL"), AKTEST13View.BTRWSLTable).VALUEDBColumn
      For Each rSt13 As AKTEST13View.AKTEST13Table.AKTEST13Row In rAkte.AKTEST13_Rows
        Dim btrWsl As String = rSt13.BTRWSL
        If Not String.IsNullOrEmpty(btrWsl) AndAlso btrWsl <> "%" AndAlso EditAllowed(rSt13.BTRWSL_Row, btrWslColumn) Then
          vc.AddRequest(rSt13.BTRWSL_Row, _ciBetragWSlIdBer, btrWsl, False)
        End If
      Next
    End Sub
  End Class

  Private Class C07
    ''' <summary>
    ''' True when the first maxLength characters are all digits, commas or points; with maxLength 0
    ''' it is True. chars must hold at least maxLength characters.
    ''' </summary>
    Private Shared Function StartsWithDouble(chars As Char(), maxLength As Integer) As Boolean
      For index As Integer = 0 To maxLength - 1
        If Not Char.IsDigit(chars(index)) AndAlso chars(index) <> ","c AndAlso chars(index) <> "."c Then
          Return False
        End If
      Next
      Return True
    End Function

    ''' <summary>
    ''' Checks references in two cases. For ids starting with '1' when VGAR position 7 is '01', each
    ''' editable entry's first five characters at most must be numeric and must be found in KyHaupt.
    ''' For the id '2DEPAR', the entries of one reference must be unique.
    ''' </summary>
    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow, vgarRow As Object())
      Dim verweiColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("AKTEST03ST01"), AKTEST03ST01View.AKTEST03ST01Table).VERWEIColumn
      Dim verweisTyp As String = CStr(vgarRow?(7))
      Dim hasVerweisTyp As Boolean = Not String.IsNullOrEmpty(verweisTyp)
      Dim existingIndex As Integer
      For Each rSt03 As AKTEST03View.AKTEST03Table.AKTEST03Row In rAkte.AKTEST03_Rows
        Dim verweiId As String = rSt03.VERWEIID
        If Not String.IsNullOrEmpty(verweiId) Then
          Select Case True
            Case hasVerweisTyp AndAlso verweiId.StartsWith("1")
              For Each rSt03St01 As AKTEST03ST01View.AKTEST03ST01Table.AKTEST03ST01Row In rSt03.AKTEST03ST01_Rows
                Dim verwei As String = rSt03St01.VERWEI
                If Not String.IsNullOrEmpty(verwei) AndAlso EditAllowed(rSt03St01, verweiColumn) AndAlso verweisTyp = "01" Then
                  Dim length As Integer = Math.Min(5, verwei.Length)
                  ' IndexOf with a count of length searches only the first length characters of
                  ' KyHaupt, so the entry is found only when KyHaupt starts with it: for example,
                  ' entry '123' passes for KyHaupt '12345'.
                  If Not StartsWithDouble(verwei.ToCharArray(), length) OrElse rAkte.KyHaupt.IndexOf(verwei, 0, length) < 0 Then
                    Dim msg As String = GetMsg("AKTEP00 MEAVERWEISEL_002", verwei)
                    AddError(vc.ValidationResults, msg, rSt03St01.RowIdentifier, verweiColumn)
                  End If
                End If
              Next
            Case String.Equals(verweiId, "2DEPAR", StringComparison.OrdinalIgnoreCase)
              ' Trie values are indices into verweiRows, with the sign bit set when the entry is
              ' locked; -1 marks a new value. The trie is rebuilt per reference, so duplicates are
              ' found only within one reference.
              Dim verweiTrie As New ObroFen.Collections.Generic.Trie(Of String, Integer)(-1, Nothing, Nothing)
              Dim verweiRows As ObroFen.Collections.Generic.ArrayBufferStruct(Of AKTEST03ST01View.AKTEST03ST01Table.AKTEST03ST01Row) = Nothing
              For Each rSt03St01 As AKTEST03ST01View.AKTEST03ST01Table.AKTEST03ST01Row In rSt03.AKTEST03ST01_Rows
                Dim verwei As String = rSt03St01.VERWEI
                If Not String.IsNullOrEmpty(verwei) Then
                  Dim valueIndex As Integer = verweiTrie.GetValue(verwei, existingIndex)
                  If existingIndex = -1 Then
                    ' A duplicate is reported on the current entry when that entry is editable.
                    ' Otherwise it is reported on the first entry if that one is editable, and the
                    ' first entry is then marked so that further locked duplicates do not report
                    ' it again. Two locked duplicates give no error.
                    verweiTrie.Value(valueIndex) = verweiRows.Add(rSt03St01) Or If(EditAllowed(rSt03St01, verweiColumn), 0, Integer.MinValue)
                  Else
                    Dim msg As String = GetMsg("AKTEP00 MEAVERWEISEL_001", verwei, verweiId)
                    If EditAllowed(rSt03St01, verweiColumn) Then
                      AddError(vc.ValidationResults, msg, rSt03St01.RowIdentifier, verweiColumn)
                    ElseIf existingIndex >= 0 Then
                      AddError(vc.ValidationResults, msg, verweiRows.Items(existingIndex).RowIdentifier, verweiColumn)
                      verweiTrie.Value(valueIndex) = existingIndex Or Integer.MinValue
                    End If
                  End If
                End If
              Next
          End Select
        End If
      Next
    End Sub
  End Class

  Private Class C08
    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow)
      For Each rSt26 As AKTEST26View.AKTEST26Table.AKTEST26Row In rAkte.AKTEST26_Rows
        Dim vielZwId = rSt26.VIELZWID
        Dim vielZwValue = rSt26.VIELZWVALUE
        Dim vielZwValue1 = rSt26.VIELZWID_Row.VALUE1
      Next
    End Sub
  End Class

  Private Class C09
  End Class

  Private Class C10
    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow)
    End Sub
  End Class

  ''' <summary>
  ''' Rules on BMERKID entries: editable ids are looked up, duplicates are errors, and ids whose
  ''' lookup lacks the ohneDatum flag are errors.
  ''' </summary>
  Private Class C11
    Public Shared Sub AppendRequests(vc As ObroFen.Data.Validation.ValidationContext, knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector, rAkte As AKTEView.AKTETable.AKTERow, mainRowIndex As Integer)
      Dim bMerkIdColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("BMERKID"), AKTEST21View.BMERKIDTable).VALUEDBColumn
      ' Trie values index bMerkRows, with the sign bit set for locked rows, as in C07; -1 marks a
      ' new id. Unlike C07, the first row is not marked after a report, so it is reported once for
      ' each later locked duplicate.
      Dim bMerkTrie As New ObroFen.Collections.Generic.Trie(Of String, Integer)(-1, Nothing, Nothing)
      Dim bMerkRows As ObroFen.Collections.Generic.ArrayBufferStruct(Of AKTEST21View.BMERKIDTable.BMERKIDRow) = Nothing
      Dim requests As New List(Of ObroFen.Data.KNNN.KNNNRequest(Of AKTEST21View.BMERKIDTable.BMERKIDRow))
      Dim existingIndex As Integer
      For Each rSt21 As AKTEST21View.AKTEST21Table.AKTEST21Row In rAkte.AKTEST21_Rows
        Dim bMerkId As String = rSt21.BMERKID
        If Not String.IsNullOrEmpty(bMerkId) Then
          Dim canEdit As Boolean = EditAllowed(rSt21.BMERKID_Row, bMerkIdColumn)
          If canEdit Then
            ' Only editable ids get a lookup, so only they are checked in Validate.
            requests.Add(New ObroFen.Data.KNNN.KNNNRequest(Of AKTEST21View.BMERKIDTable.BMERKIDRow)(knnnRC.AddRequest(KNNNRequestAttribute.P6AKTEInitializer._tiK095AKTE, bMerkId), rSt21.BMERKID_Row))
          End If
          Dim valueIndex As Integer = bMerkTrie.GetValue(bMerkId, existingIndex)
          If existingIndex = -1 Then
            bMerkTrie.Value(valueIndex) = bMerkRows.Add(rSt21.BMERKID_Row) Or If(canEdit, 0, Integer.MinValue)
          Else
            Dim msg As String = GetMsg("~~~~~~~~MFNAKTE_026", GetMsg("~~~~~~~~A00012"))
            If canEdit Then
              AddError(vc.ValidationResults, msg, rSt21.BMERKID_Row.RowIdentifier, bMerkIdColumn)
            ElseIf existingIndex >= 0 Then
              AddError(vc.ValidationResults, msg, bMerkRows.Items(existingIndex).RowIdentifier, bMerkIdColumn)
            End If
          End If
        End If
      Next
      vc.[Object](KNNNRequestAttribute.P6AKTEInitializer._tiK095AKTE, mainRowIndex, ciUsageC11) = requests
    End Sub

    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow, mainRowIndex As Integer)
      Dim requests As List(Of ObroFen.Data.KNNN.KNNNRequest(Of AKTEST21View.BMERKIDTable.BMERKIDRow)) = DirectCast(vc.[Object](KNNNRequestAttribute.P6AKTEInitializer._tiK095AKTE, mainRowIndex, ciUsageC11), List(Of ObroFen.Data.KNNN.KNNNRequest(Of AKTEST21View.BMERKIDTable.BMERKIDRow)))
      Dim bMerkIdColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("BMERKID"), AKTEST21View.BMERKIDTable).VALUEDBColumn
      Dim knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector = vc.KNNNRequestCollector
      For index As Integer = 0 To requests.Count - 1
        Dim k095Row As Object() = knnnRC.ItemArray(requests(index).RequestId)
        ' Each lookup that found a row without the ohneDatum flag gives an error on the entry's
        ' BMERKID column, naming position 0 of that row.
        If k095Row IsNot Nothing AndAlso (CInt(k095Row(1)) And KNNNRequestAttribute.P6AKTEInitializer.K095AKTEFlags.ohneDatum) = 0 Then
          AddError(vc.ValidationResults, GetMsg("~~~~~~~~MFNAKTE_016", CStr(k095Row(0))), requests(index).Row.RowIdentifier, bMerkIdColumn)
        End If
      Next
    End Sub
  End Class

  ''' <summary>
  ''' Matches CMERKID entries against the marks of the address that holds the firm's C11C12
  ''' function. One handler per main row collects the address lookup and a K096AKTE lookup for each
  ''' qualifying entry, and is stored for Validate.
  ''' </summary>
  Private Class C12
    Public Shared Sub AppendRequests(vc As ObroFen.Data.Validation.ValidationContext, knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector, rAkte As AKTEView.AKTETable.AKTERow, mainRowIndex As Integer)
      Dim k000Row As PO7DataClassLibrary.BaseTypes.P6.K000.K000View.K000Table.K000Row = Environment.K000(vc.Document.Firm)
      ' When the firm's C11C12 switch is zero, the function stays Nothing and nothing is queued.
      Dim adrsFunction As String = If(k000Row.C11C12 <> 0, k000Row.C11C12FKT, Nothing)
      Dim handler As AdrsReceivedHandler
      Dim cMerkDtColumn As ObroFen.Data.ModelColumn
      Dim cMerkIdColumn As ObroFen.Data.ModelColumn
      If Not String.IsNullOrEmpty(adrsFunction) Then
        handler = Nothing
        cMerkDtColumn = DirectCast(vc.Document.Tables.Value("AKTEST20"), AKTEST20View.AKTEST20Table).CMERKDTColumn
        cMerkIdColumn = DirectCast(vc.Document.Tables.Value("CMERKID"), AKTEST20View.CMERKIDTable).VALUEDBColumn
        For Each rSt20 As AKTEST20View.AKTEST20Table.AKTEST20Row In rAkte.AKTEST20_Rows
          Dim cMerkId As String = rSt20.CMERKID
          ' Only entries with an empty value and a filled, editable id qualify; allowSetDate
          ' records whether the date is empty and editable.
          If String.IsNullOrEmpty(rSt20.CMERKVALUE) AndAlso Not String.IsNullOrEmpty(cMerkId) AndAlso EditAllowed(rSt20.CMERKID_Row, cMerkIdColumn) Then
            Dim allowSetDate As Boolean = String.IsNullOrEmpty(CStr(rSt20.CMERKDT)) AndAlso EditAllowed(rSt20, cMerkDtColumn)
            If handler Is Nothing Then
              ' The address is looked up once, for the first qualifying entry. If no address has
              ' the function, the method ends and Validate finds no handler for this row.
              Dim adrsPKey As String = rAkte.GetADRSWithFkt(adrsFunction)
              If String.IsNullOrEmpty(adrsPKey) Then
                Exit Sub
              End If
              Dim adrsRequestId As Integer = knnnRC.AddRequest(KNNNRequestAttribute.P6AKTEInitializer._tiADRS, adrsPKey)
              handler = New AdrsReceivedHandler(knnnRC, rSt20.CMERKID_Row, adrsRequestId, cMerkId, allowSetDate)
              vc.[Object](KNNNRequestAttribute.P6AKTEInitializer._tiADRS, mainRowIndex) = handler
            Else
              handler.Append(rSt20.CMERKID_Row, cMerkId, allowSetDate)
            End If
          End If
        Next
      End If
    End Sub

    ''' <summary>
    ''' No handler is stored when nothing qualified, and Validate then does nothing.
    ''' </summary>
    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow, mainRowIndex As Integer)
      Dim handler As AdrsReceivedHandler = DirectCast(vc.[Object](KNNNRequestAttribute.P6AKTEInitializer._tiADRS, mainRowIndex), AdrsReceivedHandler)
      handler?.OnAdrsReceived(vc)
    End Sub

    ''' <summary>
    ''' Holds, for one main row, the address request id and a list of (entry row, K096AKTE request
    ''' id, allowSetDate).
    ''' </summary>
    Private Class AdrsReceivedHandler
      Private ReadOnly _adrsRequestId As Integer
      Private _k096AkteRequestIds As ObroFen.Collections.Generic.ArrayBufferStruct(Of (ObroFen.Data.ModelRow, Integer, Boolean))
      Private ReadOnly _knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector
      ''' <summary>
      ''' Width of the key prefix in each CMERKIDBER entry; 3 when the ADRS column is not
      ''' registered.
      ''' </summary>
      Private Shared ReadOnly _idLength As Integer = GetIdLength()

      Public Sub New(knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector, row As ObroFen.Data.ModelRow, adrsRequestId As Integer, K096AktePKey As String, allowSetDate As Boolean)
        _adrsRequestId = adrsRequestId
        Dim requestId As Integer = knnnRC.AddRequest(KNNNRequestAttribute.P6AKTEInitializer._tiK096AKTE, K096AktePKey)
        _k096AkteRequestIds.Add((row, requestId, allowSetDate))
        _knnnRC = knnnRC
      End Sub

      Public Sub Append(row As ObroFen.Data.ModelRow, K096AktePKey As String, allowSetDate As Boolean)
        _k096AkteRequestIds.Add((row, _knnnRC.AddRequest(KNNNRequestAttribute.P6AKTEInitializer._tiK096AKTE, K096AktePKey), allowSetDate))
      End Sub

      Private Shared Function GetIdLength() As Integer
        Dim info As ObroFen.Data.Validation.ColumnInfoCollection.ColumnInfo = ObroFen.Data.Validation.ColumnInfoCollection.Context("P6.ADRS")?.Table("ADRS")?.ColumnInfo("CMERKIDBER")
        If info IsNot Nothing Then
          Return info.IdLength
        End If
        Return 3
      End Function

      ''' <summary>
      ''' Parses positions 7 (ids) and 8 (dates) of the address result, both '¤'-separated and
      ''' aligned by position. Each id entry longer than the prefix width splits into a trimmed key
      ''' and a value, and the date entry at the same position loses the same prefix. Example with
      ''' width 3: ids 'AB X1¤CD Y2' give keys AB and CD with values X1 and Y2.
      ''' </summary>
      Public Sub OnAdrsReceived(vc As ObroFen.Data.Validation.ValidationContext)
        Dim itemArray As Object() = vc.KNNNRequestCollector.ItemArray(_adrsRequestId)
        If itemArray IsNot Nothing Then
          Dim cMerkIdBer As String = CStr(itemArray(7))
          If Not String.IsNullOrEmpty(cMerkIdBer) Then
            Dim cMerkDtBer As String = CStr(itemArray(8))
            Dim ids As String() = cMerkIdBer.Split("¤"c)
            Dim dates As String() = If(String.IsNullOrEmpty(cMerkDtBer), New String() {}, cMerkDtBer.Split("¤"c))
            Dim maxDateIndex As Integer = dates.Length - 1
            Dim values As New Dictionary(Of String, (String, String))(ids.Length)
            Dim requestIds As (ObroFen.Data.ModelRow, Integer, Boolean)()
            Dim foundValue As (String, String)
            ' Running backwards lets the first entry of a repeated key win, since later writes
            ' overwrite earlier ones; a missing or too short date gives Nothing.
            For index As Integer = ids.Length - 1 To 0 Step -1
              If Not String.IsNullOrEmpty(ids(index)) AndAlso ids(index).Length > _idLength Then
                Dim idValue As String = ids(index).Substring(_idLength)
                Dim dateValue As String = If(index > maxDateIndex OrElse String.IsNullOrEmpty(dates(index)) OrElse dates(index).Length < _idLength, Nothing, dates(index).Substring(_idLength))
                values(ids(index).Substring(0, _idLength).TrimEnd()) = (idValue, dateValue)
              End If
            Next
            requestIds = _k096AkteRequestIds.Items
            foundValue = Nothing
            ' Each K096AKTE result is matched, by its position 0, against the keys parsed above.
            For index As Integer = 0 To _k096AkteRequestIds.Count - 1
              itemArray = _knnnRC.ItemArray(requestIds(index).Item2)
              If itemArray IsNot Nothing AndAlso values.TryGetValue(CStr(itemArray(0)), foundValue) Then
                Dim cMerkIdBerRow As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow = DirectCast(requestIds(index).Item1, BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
              End If
            Next
          End If
        End If
      End Sub
    End Class
  End Class

  Private Class C13
  End Class

  ''' <summary>
  ''' Keeps the priority entries (AKTEST11) in line with LANDSL and the AKTEST12 entry whose AMTID
  ''' is 'ANM', counts complete priorities, and offers to reorder them by date.
  ''' </summary>
  Private Class C14
    Private Shared ReadOnly _amtAZIdLength As Integer = GetAmtAZIdLength()
    ''' <summary>
    ''' Matches the first run of word characters, points, pipes and spaces in an AZ.
    ''' </summary>
    Private Shared ReadOnly _regEx As New Regex("[\w\.| ]+")

    Private Shared Function GetAmtAZIdLength() As Integer
      Dim info As ObroFen.Data.Validation.ColumnInfoCollection.ColumnInfo = ObroFen.Data.Validation.ColumnInfoCollection.Context("P6.AKTE")?.Table("AKTE")?.ColumnInfo("AMTAZIDBER")
      If info IsNot Nothing Then
        Return info.IdLength
      End If
      Return 3
    End Function

    Private Shared Function GetValue(idBer As String, id As String) As String
      Dim matchingItems As IEnumerable(Of (String, String)) = ObroFen.Data.Specialized.ModelDocument.SplitIdBer(idBer, _amtAZIdLength).Where(Function(item) item.Item1 = id)
      Return matchingItems.Select(Function(item) item.Item2).FirstOrDefault()
    End Function

    ''' <summary>
    ''' Sorts the AKTEST11 rows by PRIODT, with empty dates last. If any row is out of place, the
    ''' user is asked once; on Yes each misplaced row gets its sorted position as RowIndex, and on
    ''' any other answer nothing changes. OrderBy is stable, so rows with equal dates keep their
    ''' order.
    ''' </summary>
    Private Shared Sub Sort(vc As ObroFen.Data.Validation.ValidationContext, rAkte As PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow)
      Dim askUser As Boolean = True
      Dim rowIndex As Integer = 0
      Dim sortedRows As IOrderedEnumerable(Of AKTEST11View.AKTEST11Table.AKTEST11Row) = rAkte.AKTEST11_Rows.OrderBy(
        Function(sortRow As AKTEST11View.AKTEST11Table.AKTEST11Row) As Date
          ' An empty date becomes Date.MaxValue, so the row sorts last.
          Dim sortDate As Date = If(sortRow.PRIODT = Date.MinValue, Date.MaxValue, sortRow.PRIODT)
          If sortDate <> Date.MinValue Then
            Return sortDate
          End If
          Return Date.MaxValue.AddSeconds(-1)
        End Function)
      For Each prioRow As AKTEST11View.AKTEST11Table.AKTEST11Row In sortedRows
        If String.IsNullOrEmpty(CStr(prioRow.PRIODT)) Then
          Exit Sub
        End If
        If rowIndex <> prioRow.RowIndex Then
          If askUser Then
            Dim msg As String = GetMsg("~~~~~~~~MFNAKTE_039", GetMsg("AKTEC89 MKONDENNEPRIODATUM"), GetMsg("AKTE    MPRIO"))
            msg = msg & vbCrLf & GetMsg("AKTEP00 MBUBBLESORTC14_1")
            If MessageBox(vc.Document.SessionId, "Auto-Sort C14", msg, MsgBoxStyle.YesNo, MsgBoxResult.Cancel) <> MsgBoxResult.Yes Then
              Exit Sub
            End If
            askUser = False
          End If
          prioRow.RowIndex = rowIndex
        End If
        rowIndex += 1
      Next
    End Sub

    ''' <summary>
    ''' Compares each priority entry's land, AZ and date with LANDSL and the 'ANM' entry; a
    ''' difference in an editable field prompts the user, and Yes copies all editable fields. Land
    ''' is compared first, and the AZ only when the land matches. That order does not affect the
    ''' copy, which covers every editable field.
    ''' </summary>
    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow, mainRowIndex As Integer)
      Dim prioLdColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("PRIOLD"), AKTEST11View.PRIOLDTable).VALUEDBColumn
      Dim prioAzColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("AKTEST11"), AKTEST11View.AKTEST11Table).PRIOAZColumn
      Dim prioDtColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("AKTEST11"), AKTEST11View.AKTEST11Table).PRIODTColumn
      Dim prioCount As Integer = 0
      For Each prioRow As AKTEST11View.AKTEST11Table.AKTEST11Row In rAkte.AKTEST11_Rows
        Dim prioUz As String = prioRow.PRIOUZ
        Dim prioLd As String = prioRow.PRIOLD
        Dim prioAz As String = prioRow.PRIOAZ
        Dim prioDt As Date = prioRow.PRIODT
        Dim prioLdEditAllowed As Boolean = EditAllowed(prioRow.PRIOLD_Row, prioLdColumn)
        Dim prioAzEditAllowed As Boolean = EditAllowed(prioRow, prioAzColumn)
        Dim prioDtEditAllowed As Boolean = EditAllowed(prioRow, prioDtColumn)
        Dim applyUpdate As Boolean = False
        Dim landSl As String = rAkte.LANDSL
        Dim anmRow As AKTEST12View.AKTEST12Table.AKTEST12Row = GetAZ(rAkte, "ANM")
        Dim amtAz As String = anmRow?.AMTAZ
        Dim amtDt As Date = If(anmRow Is Nothing, Date.MinValue, anmRow.AMTDT)
        If prioLdEditAllowed AndAlso Not String.Equals(prioLd, landSl, StringComparison.OrdinalIgnoreCase) Then
          applyUpdate = True
        ElseIf prioAzEditAllowed AndAlso Not String.Equals(prioAz, amtAz, StringComparison.OrdinalIgnoreCase) Then
          ' An AZ whose first regex run equals the priority AZ counts as equal, and that run is
          ' what a later copy uses. Example: ANM AZ '12.345/6' and priority AZ '12.345' match,
          ' because '/' ends the run.
          If Not String.IsNullOrEmpty(amtAz) Then
            Dim azMatch As System.Text.RegularExpressions.Match = _regEx.Match(amtAz)
            If azMatch.Success AndAlso String.Equals(azMatch.Value, prioAz, StringComparison.OrdinalIgnoreCase) Then
              amtAz = azMatch.Value
            Else
              applyUpdate = True
            End If
          Else
            applyUpdate = True
          End If
        End If
        If prioDtEditAllowed AndAlso prioDt <> amtDt Then
          applyUpdate = True
        End If
        If applyUpdate Then
          Dim msg As String = GetMsg("AKTEP00 MEAPRIOEL_01", GetMsg("AKTEC89 MKONDENNEPRIODATUM"), GetMsg("AKTEC89 MKONDENNEPRIOLAND"), GetMsg("AKTEC89 MKONDENNEPRIONUMMER"), prioUz)
          ' The prompt is shown once per entry, and only Yes applies the update.
          applyUpdate = MessageBox(vc.Document.SessionId, "Auto-Update C14", msg, MsgBoxStyle.YesNo, MsgBoxResult.Cancel) = MsgBoxResult.Yes
        End If
        If applyUpdate Then
          If prioLdEditAllowed Then
            prioLd = landSl
            prioRow.PRIOLD = landSl
          End If
          If prioAzEditAllowed Then
            prioAz = amtAz
            prioRow.PRIOAZ = amtAz
          End If
          If prioDtEditAllowed Then
            prioDt = amtDt
            prioRow.PRIODT = amtDt
          End If
        End If
        ' An editable date that is still empty while AZ, UZ or land is filled is an error, placed
        ' on the row's VALUEDB column.
        If prioDtEditAllowed AndAlso prioDt = Date.MinValue Then
          If Not String.IsNullOrEmpty(prioAz) OrElse Not String.IsNullOrEmpty(prioRow.PRIOUZ) OrElse Not String.IsNullOrEmpty(prioLd) Then
            Dim errorMsg As String = GetMsg("~~~~~~~~MFNAKTE_040", GetMsg("AKTEC89 MKONDENNEPRIODATUM"), GetMsg("AKTE    MPRIO"))
            AddError(vc.ValidationResults, errorMsg, prioRow.RowIdentifier, prioRow.Table.Columns.Column("VALUEDB"))
          End If
        End If
        ' Only entries with land, AZ and date all set count as complete priorities.
        If Not String.IsNullOrEmpty(prioLd) AndAlso Not String.IsNullOrEmpty(prioAz) AndAlso prioDt > Date.MinValue Then
          prioCount += 1
        End If
      Next
      ' PRIOANZ is set automatically only while PRIOANZMAN is 0; otherwise the entered count
      ' stays.
      If rAkte.PRIOANZMAN = 0 Then
        rAkte.PRIOANZ = prioCount
      End If
      ' Sorting runs last, after any dates were copied.
      Sort(vc, rAkte)
    End Sub

    ''' <summary>
    ''' Returns the first AKTEST12 entry with the given AMTID, or Nothing.
    ''' </summary>
    Private Shared Function GetAZ(rAkte As PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow, id As String) As AKTEST12View.AKTEST12Table.AKTEST12Row
      For Each amtRow As AKTEST12View.AKTEST12Table.AKTEST12Row In rAkte.AKTEST12_Rows
        If amtRow.AMTID = id Then
          Return amtRow
        End If
      Next
      Return Nothing
    End Function
  End Class

  Private Class C15
    ''' <summary>
    ''' Groups the LANDST02 result rows by position 4, ignoring case, into mask rules built from
    ''' positions 5, 2, 3, 6 and 7. Without a request id the dictionary is empty.
    ''' </summary>
    Private Shared Function GetAmtAZInfos(vc As ObroFen.Data.Validation.ValidationContext, mainRowIndex As Integer) As Dictionary(Of String, List(Of AmtAZInfoStruct))
      Dim infos As New Dictionary(Of String, List(Of AmtAZInfoStruct))(StringComparer.OrdinalIgnoreCase)
      Dim requestId As Integer = vc.Value(KNNNRequestAttribute.P6AKTEInitializer._tiLANDST02, mainRowIndex)
      Dim infoList As List(Of AmtAZInfoStruct) = Nothing
      If requestId > -1 Then
        For Each landSt02Row As Object() In vc.KNNNRequestCollector.GetItemArrays(requestId)
          Dim amtId As String = CStr(landSt02Row(4))
          If Not String.IsNullOrEmpty(amtId) Then
            If infos.TryGetValue(amtId, infoList) Then
              infoList.Add(New AmtAZInfoStruct(CStr(landSt02Row(5)), CDate(landSt02Row(2)), CDate(landSt02Row(3)), CStr(landSt02Row(6)), CStr(landSt02Row(7))))
            Else
              infos(amtId) = New List(Of AmtAZInfoStruct) From {New AmtAZInfoStruct(CStr(landSt02Row(5)), CDate(landSt02Row(2)), CDate(landSt02Row(3)), CStr(landSt02Row(6)), CStr(landSt02Row(7)))}
            End If
          End If
        Next
      End If
      Return infos
    End Function

    ''' <summary>
    ''' Checks each editable AMTID value against the masks for its id whose algorithm equals VGAR
    ''' position 8, and reports duplicate AMTIDs once for the main row.
    ''' </summary>
    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow, mainRowIndex As Integer, vgarRow As Object())
      Dim amtIdColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("AMTID"), AKTEST12View.AMTIDTable).VALUEDBColumn
      Dim pruefAlgo As String = CStr(vgarRow?(8))
      Dim amtAZInfos As Dictionary(Of String, List(Of AmtAZInfoStruct)) = GetAmtAZInfos(vc, mainRowIndex)
      Dim hasInfos As Boolean = amtAZInfos.Count > 0
      Dim cardinality As PatConstants.enumCardinality = PatConstants.enumCardinality.unique
      ' Trie values: 0 means unseen, 1 first seen editable, -1 first seen locked. A repeat counts
      ' as a duplicate when either the repeat or the first entry is editable; two locked entries
      ' do not.
      Dim amtIdTrie As New ObroFen.Collections.Generic.Trie(Of String, Integer)()
      Dim infoList As List(Of AmtAZInfoStruct) = Nothing
      Dim existingValue As Integer
      For Each amtRow As AKTEST12View.AKTEST12Table.AKTEST12Row In rAkte.AKTEST12_Rows
        Dim amtId As String = amtRow.AMTID
        If Not String.IsNullOrEmpty(amtId) Then
          Dim amtIdRow As AKTEST12View.AMTIDTable.AMTIDRow = amtRow.AMTID_Row
          Dim amtIdValue As String = amtIdRow.VALUEDB
          Dim canEdit As Boolean = EditAllowed(amtIdRow, amtIdColumn)
          Dim valueIndex As Integer = amtIdTrie.GetValue(amtId, existingValue)
          If existingValue = 0 Then
            amtIdTrie.Value(valueIndex) = If(canEdit, 1, -1)
          ElseIf canEdit OrElse existingValue = 1 Then
            cardinality = PatConstants.enumCardinality.multiple
          End If
          If hasInfos Then
            If canEdit AndAlso Not String.IsNullOrEmpty(amtIdValue) AndAlso amtAZInfos.TryGetValue(amtIdValue, infoList) Then
              For index As Integer = 0 To infoList.Count - 1
                Dim info As AmtAZInfoStruct = infoList(index)
                ' A rule applies only when it has a start date, a compiled mask and the same
                ' algorithm. The date window is inclusive, and an entry without AMTDT is always
                ' checked. IsMatch is unanchored unless the mask itself anchors.
                If info.StartTime > Date.MinValue AndAlso info.MaskRegEx IsNot Nothing AndAlso pruefAlgo = info.PruefAlgo Then
                  Dim amtDt As Date = amtRow.AMTDT
                  If amtDt = Date.MinValue OrElse (amtDt >= info.StartTime AndAlso amtDt <= info.EndTime) Then
                    If Not info.MaskRegEx.IsMatch(amtIdValue) Then
                      Dim msg As String = GetMsg("AKTEP00 MEAAMTZEI_01", amtIdValue, GetMsg("~~~~~~~~M~~~LAND"), rAkte.LANDSL, info.FnMask)
                      AddError(vc.ValidationResults, msg, amtIdRow.RowIdentifier, amtIdColumn)
                    End If
                  End If
                End If
              Next
            End If
          End If
        End If
      Next
      If cardinality = PatConstants.enumCardinality.multiple Then
        Dim duplicateMsg As String = GetMsg("~~~~~~~~MFNAKTE_026", GetMsg("AKTEC95 MCREATEDICTFEGRUS_C15"))
        AddError(vc.ValidationResults, duplicateMsg, rAkte.RowIdentifier, rAkte.Table.Columns.Column("PKEY"))
      End If
    End Sub

    ''' <summary>
    ''' One mask rule taken from a LANDST02 row.
    ''' </summary>
    Private Structure AmtAZInfoStruct
      Public ReadOnly EndTime As Date
      Public ReadOnly StartTime As Date
      Public ReadOnly FnMask As String
      Public ReadOnly MaskRegEx As Regex
      Public ReadOnly PruefAlgo As String

      Public Sub New(algo As String, validFrom As Date, validTo As Date, mask As String, fnMaskText As String)
        PruefAlgo = algo
        FnMask = fnMaskText
        StartTime = validFrom
        ' An empty end date means the rule is open-ended.
        EndTime = If(validTo = Date.MinValue, Date.MaxValue, validTo)
        ' An invalid mask is logged and leaves MaskRegEx as Nothing, which makes Validate skip the
        ' rule instead of failing.
        Try
          If Not String.IsNullOrEmpty(mask) Then
            MaskRegEx = New Regex(mask)
          End If
        Catch ex As Exception
          ETWLogging.RalsaliaEventSource.Instance.Error("Exception in C15-LandAmtAzMaskInfo:" & ex.ToString())
        End Try
      End Sub
    End Structure
  End Class

  ''' <summary>
  ''' Rules on BDMERK entries: empty ids clear their dependent fields, duplicates are errors when
  ''' the firm's VERPROBC16 is set, and the lookup results decide the date requirement, the
  ''' automatic values and the allowed persons.
  ''' </summary>
  Private Class C16
    Public Shared Sub AppendRequests(vc As ObroFen.Data.Validation.ValidationContext, knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector, rAkte As AKTEView.AKTETable.AKTERow, mainRowIndex As Integer)
      Dim bdMerkIdColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("BDMERKID"), AKTEST16View.BDMERKIDTable).VALUEDBColumn
      Dim bdMerkValueColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("AKTEST16"), AKTEST16View.AKTEST16Table).BDMERKVALUEColumn
      Dim bdMerkDtColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("AKTEST16"), AKTEST16View.AKTEST16Table).BDMERKDTColumn
      Dim bdMerkPersIdColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("BDMERKPERSID"), AKTEST16View.BDMERKPERSIDTable).VALUEDBColumn
      Dim requests As New List(Of ObroFen.Data.KNNN.KNNNRequest(Of AKTEST16View.AKTEST16Table.AKTEST16Row, Boolean))
      Dim bdMerkTrie As New ObroFen.Collections.Generic.Trie(Of String, Integer)()
      Dim cardinality As PatConstants.enumCardinality = PatConstants.enumCardinality.unique
      Dim existingValue As Integer
      For Each rSt16 As AKTEST16View.AKTEST16Table.AKTEST16Row In rAkte.AKTEST16_Rows
        Dim bdMerkId As String = rSt16.BDMERKID
        ' An entry without an id has its editable value, date and person cleared.
        If String.IsNullOrEmpty(bdMerkId) Then
          If EditAllowed(rSt16, bdMerkValueColumn) Then
            rSt16.BDMERKVALUE = Nothing
          End If
          If EditAllowed(rSt16, bdMerkDtColumn) Then
            rSt16.BDMERKDT = Date.MinValue
          End If
          If EditAllowed(rSt16.BDMERKPERSID_Row, bdMerkPersIdColumn) Then
            rSt16.BDMERKPERSID = Nothing
          End If
        Else
          ' Unlike C11, the lookup is queued for locked ids too, so Validate can still set values
          ' and check persons; the edit flag travels with the request as State.
          Dim requestId As Integer = knnnRC.AddRequest(KNNNRequestAttribute.P6AKTEInitializer._tiK095AKTE, bdMerkId)
          Dim canEdit As Boolean = EditAllowed(rSt16.BDMERKID_Row, bdMerkIdColumn)
          Dim valueIndex As Integer = bdMerkTrie.GetValue(bdMerkId, existingValue)
          If existingValue = 0 Then
            bdMerkTrie.Value(valueIndex) = If(canEdit, 1, -1)
          ElseIf canEdit OrElse existingValue = 1 Then
            cardinality = PatConstants.enumCardinality.multiple
          End If
          requests.Add(New ObroFen.Data.KNNN.KNNNRequest(Of AKTEST16View.AKTEST16Table.AKTEST16Row, Boolean)(requestId, rSt16, canEdit))
        End If
      Next
      ' Duplicates follow the same rule as in C15 and are reported only when the firm's VERPROBC16
      ' is non-zero.
      If cardinality = PatConstants.enumCardinality.multiple AndAlso Environment.K000(vc.Document.Firm).VERPROBC16 <> 0 Then
        Dim msg As String = GetMsg("~~~~~~~~MFNAKTE_026", GetMsg("AKTEC95 MCREATEDICTFEGRUS_C16"))
        AddError(vc.ValidationResults, msg, rAkte.RowIdentifier, rAkte.Table.Columns.Column("PKEY"))
      End If
      vc.[Object](KNNNRequestAttribute.P6AKTEInitializer._tiK095AKTE, mainRowIndex, ciUsageC16) = requests
    End Sub

    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow, mainRowIndex As Integer)
      Dim requests As List(Of ObroFen.Data.KNNN.KNNNRequest(Of AKTEST16View.AKTEST16Table.AKTEST16Row, Boolean)) = DirectCast(vc.[Object](KNNNRequestAttribute.P6AKTEInitializer._tiK095AKTE, mainRowIndex, ciUsageC16), List(Of ObroFen.Data.KNNN.KNNNRequest(Of AKTEST16View.AKTEST16Table.AKTEST16Row, Boolean)))
      Dim bdMerkIdColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("BDMERKID"), AKTEST16View.BDMERKIDTable).VALUEDBColumn
      Dim bdMerkValueColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("AKTEST16"), AKTEST16View.AKTEST16Table).BDMERKVALUEColumn
      Dim bdMerkPersIdColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("BDMERKPERSID"), AKTEST16View.BDMERKPERSIDTable).VALUEDBColumn
      Dim knnnRC As ObroFen.Data.KNNN.IKNNNRequestCollector = vc.KNNNRequestCollector
      For index As Integer = 0 To requests.Count - 1
        Dim rSt16 As AKTEST16View.AKTEST16Table.AKTEST16Row = requests(index).Row
        Dim k095Row As Object() = knnnRC.ItemArray(requests(index).RequestId)
        If k095Row IsNot Nothing Then
          Dim flags As KNNNRequestAttribute.P6AKTEInitializer.K095AKTEFlags = CType(k095Row(1), KNNNRequestAttribute.P6AKTEInitializer.K095AKTEFlags)
          ' An editable id whose lookup lacks the mitDatum flag is an error.
          If requests(index).State AndAlso (flags And KNNNRequestAttribute.P6AKTEInitializer.K095AKTEFlags.mitDatum) = 0 Then
            AddError(vc.ValidationResults, GetMsg("~~~~~~~~MFNAKTE_017", CStr(k095Row(0))), rSt16.RowIdentifier, bdMerkIdColumn)
          End If
          ' With autoChecked set, the value is recomputed unless actValueNotDelete is set and a
          ' value already exists. Position 5 is used when the date is empty, position 4 otherwise.
          If EditAllowed(rSt16, bdMerkValueColumn) AndAlso (flags And KNNNRequestAttribute.P6AKTEInitializer.K095AKTEFlags.autoChecked) = KNNNRequestAttribute.P6AKTEInitializer.K095AKTEFlags.autoChecked Then
            If (flags And KNNNRequestAttribute.P6AKTEInitializer.K095AKTEFlags.actValueNotDelete) = 0 OrElse Not rSt16.BDMERKVALUE.HasValue Then
              If rSt16.BDMERKDT = Date.MinValue Then
                rSt16.BDMERKVALUE = ConvertToBoolean(CInt(k095Row(5)))
              Else
                rSt16.BDMERKVALUE = ConvertToBoolean(CInt(k095Row(4)))
              End If
            End If
          End If
          Dim persId As String = rSt16.BDMERKPERSID
          ' A person is accepted when the mitVzDf flag is set or the person is in FGPers or
          ' FGErfin; otherwise an editable person field gets an error.
          If Not String.IsNullOrEmpty(persId) AndAlso (flags And KNNNRequestAttribute.P6AKTEInitializer.K095AKTEFlags.mitVzDf) = 0 AndAlso EditAllowed(rSt16.BDMERKPERSID_Row, bdMerkPersIdColumn) AndAlso Not rAkte.IsPersInFGPers(rSt16.BDMERKPERSID) AndAlso Not rAkte.IsPersInFGErfin(rSt16.BDMERKPERSID) Then
            Dim msg As String = GetMsg("~~~~~~~~MFNAKTE_023", persId, CStr(k095Row(0)), GetMsg("~~~~~~~~M~~~ADRS"), GetMsg("~~~~~~~~A00219"))
            AddError(vc.ValidationResults, msg, rSt16.BDMERKPERSID_Row.RowIdentifier, bdMerkPersIdColumn)
          End If
        End If
      Next
    End Sub
  End Class

  Private Class C17
    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As AKTEView.AKTETable.AKTERow)
    End Sub
  End Class

  Private Class C18
  End Class

  ''' <summary>
  ''' Expands the class list of each AKTEST18 entry into one two-digit row per class, and updates
  ''' the class count.
  ''' </summary>
  Private Class C19
    Private Shared ReadOnly _ascW0 As Integer = AscW("0"c)
    Private Shared ReadOnly _replaceClassBerRegEx As New Regex("((?<From>\d+)(\s*(bis|\-|to)\s*(?<To>\d+))+|(?<Class>\d+))", RegexOptions.IgnoreCase)

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
    Private Shared Function GetClass(chars As Char(), startIndex As Integer, endIndex As Integer) As Integer
      Dim result As Integer = AscW(chars(startIndex)) - _ascW0
      For index As Integer = startIndex + 1 To endIndex
        result = result * 10 + AscW(chars(index)) - _ascW0
      Next
      Return result
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
    Private Shared Function GetClasses([from] As Integer, [to] As Integer) As String
      Dim classes As String() = New String([to] - [from]) {}
      For index As Integer = [from] To [to]
        classes(index - [from]) = CStr(If(index < 10, "0" & CStr(index), index))
      Next
      Return String.Join(" ", classes)
    End Function

    ''' <summary>
    ''' Turns each entry into classes, using the first number or range found and dropping the rest
    ''' of the text. A single number becomes two digits ('5' gives '05'). A range written with
    ''' 'bis', '-' or 'to' expands, and a reversed range is swapped, so '9 to 11' and '11-9' both
    ''' give 09, 10, 11. '3, 5' gives only 03. A digit run too large for Integer makes CInt throw.
    ''' No rows give the default buffer.
    ''' </summary>
    Private Shared Function ReplaceClassBer(rowsSt18St01 As IEnumerable(Of AKTEST18ST01View.AKTEST18ST01Table.AKTEST18ST01Row)) As ObroFen.Collections.Generic.ArrayBufferStruct(Of String)
      If rowsSt18St01.Count() = 0 Then
        Return Nothing
      End If
      Dim classes As New ObroFen.Collections.Generic.ArrayBufferStruct(Of String)(rowsSt18St01.Count())
      For Each rSt18St01 As AKTEST18ST01View.AKTEST18ST01Table.AKTEST18ST01Row In rowsSt18St01
        Dim classMatch As System.Text.RegularExpressions.Match = _replaceClassBerRegEx.Match(If(rSt18St01.KLASSMRID, String.Empty))
        ' Text without any number is kept as entered.
        If Not classMatch.Success Then
          classes.Add(rSt18St01.KLASSMRID)
          Continue For
        End If
        Dim classGroup As System.Text.RegularExpressions.Group = classMatch.Groups("Class")
        If classGroup.Success Then
          classes.Add(String.Format("{0:00}", CInt(classGroup.Value)))
        Else
          ' With chained ranges such as '3-5-7', the To group keeps its last capture, so the range
          ' runs from 3 to 7.
          Dim fromClass As Integer = CInt(classMatch.Groups("From").Value)
          Dim toClass As Integer = CInt(classMatch.Groups("To").Value)
          If fromClass > toClass Then
            Swap(fromClass, toClass)
          End If
          For classNumber As Integer = fromClass To toClass
            classes.Add(String.Format("{0:00}", classNumber))
          Next
        End If
      Next
      Return classes
    End Function

    Private Shared Sub Swap(Of T)(ByRef x As T, ByRef y As T)
      Dim temp As T = x
      x = y
      y = temp
    End Sub

    ''' <summary>
    ''' Rewrites the class rows from the expanded list unless VGAR position 6 is GS or DS, then sets
    ''' KLASSMRANZ from the row count when that field is editable.
    ''' </summary>
    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow, vgarRow As Object())
      Dim klassMrLdColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("KLASSMRLD"), AKTEST18View.KLASSMRLDTable).VALUEDBColumn
      Dim klassMrAnzColumn As ObroFen.Data.ModelColumn = DirectCast(vc.Document.Tables.Value("AKTEST18"), AKTEST18View.AKTEST18Table).KLASSMRANZColumn
      Dim vgart As String = CStr(vgarRow?(6))
      For Each rSt18 As AKTEST18View.AKTEST18Table.AKTEST18Row In rAkte.AKTEST18_Rows
        ' The bitwise Not lets every value pass except True (-1).
        If (Not rSt18.KLASSMRANZMAN) <> 0 AndAlso EditAllowed(rSt18.KLASSMRLD_Row, klassMrLdColumn) Then
          If vgart <> "GS" AndAlso vgart <> "DS" Then
            Dim classes As ObroFen.Collections.Generic.ArrayBufferStruct(Of String) = ReplaceClassBer(rSt18.AKTEST18ST01_Rows)
            Dim st18St01Table As AKTEST18ST01View.AKTEST18ST01Table = DirectCast(vc.Document.Tables.Value("AKTEST18ST01"), AKTEST18ST01View.AKTEST18ST01Table)
            Dim st18St01Rows As AKTEST18ST01View.AKTEST18ST01Table.AKTEST18ST01Row() = rSt18.AKTEST18ST01_Rows.ToArray()
            Dim lastClassIndex As Integer = classes.Count - 1
            Dim lastRowIndex As Integer = st18St01Rows.Length - 1
            ' Existing rows are reused in order, and a deleted row is restored first so it can
            ' take a class. Surplus rows are deleted, and missing rows are added under rSt18.
            ' Example: rows '1-3' and '7' give 01, 02, 03, 07; the two rows become 01 and 02, and
            ' two new rows get 03 and 07 with IDX 2 and 3.
            For index As Integer = 0 To Math.Min(lastClassIndex, lastRowIndex)
              If st18St01Rows(index).RowState = DataRowState.Deleted Then
                st18St01Rows(index).RejectChanges()
              End If
              st18St01Rows(index).KLASSMRID = classes.Items(index)
              st18St01Rows(index).IDX = index
            Next
            If lastClassIndex < lastRowIndex Then
              For index As Integer = lastClassIndex + 1 To lastRowIndex
                st18St01Rows(index).Delete()
              Next
            ElseIf lastClassIndex > lastRowIndex Then
              For index As Integer = lastRowIndex + 1 To lastClassIndex
                Dim newRow As AKTEST18ST01View.AKTEST18ST01Table.AKTEST18ST01Row = DirectCast(st18St01Table.NewRow(), AKTEST18ST01View.AKTEST18ST01Table.AKTEST18ST01Row)
                newRow.SetParentRow(rSt18)
                newRow.KLASSMRID = classes.Items(index)
                newRow.IDX = index
                st18St01Table.AddRow(newRow)
              Next
            End If
          End If
          If EditAllowed(rSt18, klassMrAnzColumn) Then
            rSt18.KLASSMRANZ = rSt18.AKTEST18ST01_Rows.Count()
          End If
        End If
      Next
    End Sub
  End Class

  Private Class C20
    ''' <summary>
    ''' For VGART 'UA', an empty AKFAMSLUEBW is filled with the row's PKEY, and a different value is
    ''' an error. For 'UG', an empty value is an error. Comparisons ignore case, and the checks run
    ''' only when the field is editable.
    ''' </summary>
    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow, vgarRow As Object())
      Dim akFamSlUebwColumn As ObroFen.Data.ModelColumn = DirectCast(rAkte.Table, AKTEView.AKTETable).AKFAMSLUEBWColumn
      If EditAllowed(rAkte, akFamSlUebwColumn) Then
        Dim vgart As String = CStr(vgarRow?(6))
        If String.Equals(vgart, "UA", StringComparison.OrdinalIgnoreCase) Then
          If String.IsNullOrEmpty(rAkte.AKFAMSLUEBW) Then
            rAkte.AKFAMSLUEBW = rAkte.PKEY
          ElseIf Not String.Equals(rAkte.AKFAMSLUEBW, rAkte.PKEY, StringComparison.OrdinalIgnoreCase) Then
            Dim msg As String = GetMsg("~~~~~~~~MFNAKTE_044")
            AddError(vc.ValidationResults, msg, rAkte.RowIdentifier, akFamSlUebwColumn)
          End If
        ElseIf String.Equals(vgart, "UG", StringComparison.OrdinalIgnoreCase) AndAlso String.IsNullOrEmpty(rAkte.AKFAMSLUEBW) Then
          Dim msg As String = GetMsg("~~~~~~~~MFNAKTE_045")
          AddError(vc.ValidationResults, msg, rAkte.RowIdentifier, akFamSlUebwColumn)
        End If
      End If
    End Sub
  End Class

  Private Class C21
    ''' <summary>
    ''' Checks that the non-zero RGANTEIL shares add up to 100, within 0.01 per share; with no
    ''' shares there is no check. A total below the band is always an error; a total above it is an
    ''' error when the firm's RGANT101SAV is set and a warning otherwise. Example: three shares of
    ''' 33.33 give 99.99 against a band of 99.97 to 100.03, so there is no message.
    ''' </summary>
    Public Shared Sub Validate(vc As ObroFen.Data.Validation.ValidationContext, rAkte As PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow)
      Dim total As Decimal = 0D
      Dim shareCount As Integer = 0
      Dim tolerance As Decimal
      For Each rSt09 As AKTEST09View.AKTEST09Table.AKTEST09Row In rAkte.AKTEST09_Rows
        If rSt09.RGANTEIL <> 0D Then
          total += rSt09.RGANTEIL
          shareCount += 1
        End If
      Next
      ' shareCount * 0.01 is computed as Double and then converted to Decimal.
      tolerance = CDec(shareCount * 0.01)
      If total <> 0D Then
        If total > 100D + tolerance OrElse total < 100D - tolerance Then
          Dim msg As String = GetMsg("~~~~~~~~MFNAKTE_028", CStr(total))
          If total < 100D - tolerance Then
            AddError(vc.ValidationResults, msg, Nothing, Nothing)
          ElseIf Environment.K000(vc.Document.Firm).RGANT101SAV <> 0 Then
            AddError(vc.ValidationResults, msg, Nothing, Nothing)
          Else
            AddWarning(vc.ValidationResults, msg, Nothing, Nothing)
          End If
        End If
      End If
    End Sub
  End Class

  Private Class C22
  End Class

  Private Class C23
  End Class

  Private Class C24
  End Class

  Private Class C25
  End Class

  Private Class C26
  End Class

End Class

End Namespace
