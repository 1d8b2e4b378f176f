' Exposes each single-valued lookup child of a P5RENNETO row as a trio of properties, and declares
' the RT_AKTE and BUTYP child tables with their columns and row factories. Each X_Row accessor
' here gets the named child table from the row, looks up rows whose REFPKEY equals this row's
' PKEY, and returns the first one; when there is none, it creates a linked row and adds it. The X
' property reads and writes VALUEDB on that row, X_DESC reads VALUE, and the setters write the
' same value to both fields. Because the accessors create rows on demand, even a read can add a
' child row. The new row copies PKEY at that moment, so PKEY should be set before any accessor
' runs.
Imports ObroFen.Common
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.RENNETO

  Partial Public Class P5RENNETOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class P5RENNETOTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Partial Public Class P5RENNETORow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Stored code of the BEZDATSEG lookup. The setter writes only when Compare.String reports
        ''' a difference, so assigning the current value leaves the child row untouched.
        ''' </summary>
        Public Property BEZDATSEG As String
          Get
            Return BEZDATSEG_Row.VALUEDB
          End Get
          Set(value As String)
            ' The row is fetched once so that the comparison and both writes act on the same child
            ' row.
            Dim r As BEZDATSEGTable.BEZDATSEGRow = BEZDATSEG_Row
            ' The comparison uses VALUEDB, not VALUE. If VALUE has been changed separately,
            ' assigning the same code again does not bring VALUE back in line.
            If Not (CommonFunctions.Compare.String(r.VALUEDB, value)) Then
              r.VALUEDB = value
              ' VALUE gets the raw code as well, so BEZDATSEG_DESC returns the code itself until
              ' something else writes text into VALUE.
              r.VALUE = value
            End If
            ' This only drops the local reference; the child row stays in its table.
            r = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE rather than VALUEDB. The setter makes the two equal, but other writers of
        ''' VALUE can make them differ.
        ''' </summary>
        Public ReadOnly Property BEZDATSEG_DESC() As String
          Get
            Return BEZDATSEG_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Lookup-or-create for the KOSTENSTELLE child. If several rows carry this PKEY as REFPKEY,
        ''' only the first one in the index result is ever returned or edited.
        ''' </summary>
        Public ReadOnly Property KOSTENSTELLE_Row() As KOSTENSTELLETable.KOSTENSTELLERow
          Get
            ' DirectCast throws InvalidCastException if the table registered under "KOSTENSTELLE"
            ' is not a KOSTENSTELLETable.
            Dim sct As KOSTENSTELLETable = DirectCast(GetSafeChildTableProperties("KOSTENSTELLE"), KOSTENSTELLETable)
            ' The index on REFPKEYColumn maps a parent key to its child rows, which avoids a scan
            ' of the whole child table on every property access.
            Dim safeRows As ModelRowCollection = sct.IndexContainer.GetIndex(sct.REFPKEYColumn).Rows(PKEY)
            If safeRows.Count <> 0 Then
              Return DirectCast(safeRows(0), KOSTENSTELLETable.KOSTENSTELLERow)
            Else
              ' No child exists yet. Example: for a parent with PKEY "A1", the new row gets a
              ' fresh 32-hex-digit key (format "N" omits hyphens and braces) and REFPKEY "A1". The
              ' next call then finds it through the index instead of creating another.
              Dim result As KOSTENSTELLETable.KOSTENSTELLERow = DirectCast(sct.NewRow, KOSTENSTELLETable.KOSTENSTELLERow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              ' The row is added before it is returned so that later calls can find it instead of
              ' creating a duplicate.
              sct.AddRow(result)
              Return result
            End If
          End Get
        End Property

        ''' <summary>
        ''' Reading this calls KOSTENSTELLE_Row, so a parent without a child gains an empty one. The
        ''' missing value then reads as that row's VALUEDB, not as an error.
        ''' </summary>
        Public Property KOSTENSTELLE As String
          Get
            Return KOSTENSTELLE_Row.VALUEDB
          End Get
          Set(value As String)
            ' Same write rule as BEZDATSEG: only a changed code touches the row, and both fields
            ' receive it.
            Dim r As KOSTENSTELLETable.KOSTENSTELLERow = KOSTENSTELLE_Row
            If Not (CommonFunctions.Compare.String(r.VALUEDB, value)) Then
              r.VALUEDB = value
              r.VALUE = value
            End If
            r = Nothing
          End Set
        End Property

        ''' <summary>
        ''' The display text comes from the same child row as the code, so it can trigger creation
        ''' of that row too.
        ''' </summary>
        Public ReadOnly Property KOSTENSTELLE_DESC() As String
          Get
            Return KOSTENSTELLE_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same lookup-or-create steps as KOSTENSTELLE_Row, against the table registered under
        ''' "UZ".
        ''' </summary>
        Public ReadOnly Property UZ_Row() As UZTable.UZRow
          Get
            Dim sct As UZTable = DirectCast(GetSafeChildTableProperties("UZ"), UZTable)
            Dim safeRows As ModelRowCollection = sct.IndexContainer.GetIndex(sct.REFPKEYColumn).Rows(PKEY)
            If safeRows.Count <> 0 Then
              Return DirectCast(safeRows(0), UZTable.UZRow)
            Else
              Dim result As UZTable.UZRow = DirectCast(sct.NewRow, UZTable.UZRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              sct.AddRow(result)
              Return result
            End If
          End Get
        End Property

        ''' <summary>
        ''' The getter creates the UZ child on first access; the setter writes VALUEDB and VALUE
        ''' only when the code changes.
        ''' </summary>
        Public Property UZ As String
          Get
            Return UZ_Row.VALUEDB
          End Get
          Set(value As String)
            Dim r As UZTable.UZRow = UZ_Row
            If Not (CommonFunctions.Compare.String(r.VALUEDB, value)) Then
              r.VALUEDB = value
              r.VALUE = value
            End If
            r = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE of the UZ child row, which the setter keeps equal to the code.
        ''' </summary>
        Public ReadOnly Property UZ_DESC() As String
          Get
            Return UZ_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same lookup-or-create steps, against the "ADRS" child table. A parent ends up with at
        ''' most one ADRS row created here, because later calls find it by REFPKEY.
        ''' </summary>
        Public ReadOnly Property ADRS_Row() As ADRSTable.ADRSRow
          Get
            Dim sct As ADRSTable = DirectCast(GetSafeChildTableProperties("ADRS"), ADRSTable)
            Dim safeRows As ModelRowCollection = sct.IndexContainer.GetIndex(sct.REFPKEYColumn).Rows(PKEY)
            If safeRows.Count <> 0 Then
              Return DirectCast(safeRows(0), ADRSTable.ADRSRow)
            Else
              Dim result As ADRSTable.ADRSRow = DirectCast(sct.NewRow, ADRSTable.ADRSRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              sct.AddRow(result)
              Return result
            End If
          End Get
        End Property

        ''' <summary>
        ''' The code goes into both VALUEDB and VALUE only when Compare.String finds it different
        ''' from the stored VALUEDB.
        ''' </summary>
        Public Property ADRS As String
          Get
            Return ADRS_Row.VALUEDB
          End Get
          Set(value As String)
            Dim r As ADRSTable.ADRSRow = ADRS_Row
            If Not (CommonFunctions.Compare.String(r.VALUEDB, value)) Then
              r.VALUEDB = value
              r.VALUE = value
            End If
            r = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Display counterpart of ADRS; it goes through ADRS_Row like the getter above.
        ''' </summary>
        Public ReadOnly Property ADRS_DESC() As String
          Get
            Return ADRS_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same lookup-or-create steps, against the "FOERDERAKTE" child table.
        ''' </summary>
        Public ReadOnly Property FOERDERAKTE_Row() As FOERDERAKTETable.FOERDERAKTERow
          Get
            Dim sct As FOERDERAKTETable = DirectCast(GetSafeChildTableProperties("FOERDERAKTE"), FOERDERAKTETable)
            Dim safeRows As ModelRowCollection = sct.IndexContainer.GetIndex(sct.REFPKEYColumn).Rows(PKEY)
            If safeRows.Count <> 0 Then
              Return DirectCast(safeRows(0), FOERDERAKTETable.FOERDERAKTERow)
            Else
              Dim result As FOERDERAKTETable.FOERDERAKTERow = DirectCast(sct.NewRow, FOERDERAKTETable.FOERDERAKTERow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              sct.AddRow(result)
              Return result
            End If
          End Get
        End Property

        ''' <summary>
        ''' Unlike the three UID lookups below, a change here leaves every field other than VALUEDB
        ''' and VALUE as it was.
        ''' </summary>
        Public Property FOERDERAKTE As String
          Get
            Return FOERDERAKTE_Row.VALUEDB
          End Get
          Set(value As String)
            Dim r As FOERDERAKTETable.FOERDERAKTERow = FOERDERAKTE_Row
            If Not (CommonFunctions.Compare.String(r.VALUEDB, value)) Then
              r.VALUEDB = value
              r.VALUE = value
            End If
            r = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the FOERDERAKTE child row.
        ''' </summary>
        Public ReadOnly Property FOERDERAKTE_DESC() As String
          Get
            Return FOERDERAKTE_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same lookup-or-create steps, against the "ZHLART" child table.
        ''' </summary>
        Public ReadOnly Property ZHLART_Row() As ZHLARTTable.ZHLARTRow
          Get
            Dim sct As ZHLARTTable = DirectCast(GetSafeChildTableProperties("ZHLART"), ZHLARTTable)
            Dim safeRows As ModelRowCollection = sct.IndexContainer.GetIndex(sct.REFPKEYColumn).Rows(PKEY)
            If safeRows.Count <> 0 Then
              Return DirectCast(safeRows(0), ZHLARTTable.ZHLARTRow)
            Else
              Dim result As ZHLARTTable.ZHLARTRow = DirectCast(sct.NewRow, ZHLARTTable.ZHLARTRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              sct.AddRow(result)
              Return result
            End If
          End Get
        End Property

        ''' <summary>
        ''' Writes the code to VALUEDB and VALUE when it differs from the stored VALUEDB.
        ''' </summary>
        Public Property ZHLART As String
          Get
            Return ZHLART_Row.VALUEDB
          End Get
          Set(value As String)
            Dim r As ZHLARTTable.ZHLARTRow = ZHLART_Row
            If Not (CommonFunctions.Compare.String(r.VALUEDB, value)) Then
              r.VALUEDB = value
              r.VALUE = value
            End If
            r = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the ZHLART child row.
        ''' </summary>
        Public ReadOnly Property ZHLART_DESC() As String
          Get
            Return ZHLART_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same lookup-or-create steps, against the "ZHLVERANLUID" child table, whose row type also
        ''' carries VALUE1.
        ''' </summary>
        Public ReadOnly Property ZHLVERANLUID_Row() As ZHLVERANLUIDTable.ZHLVERANLUIDRow
          Get
            Dim sct As ZHLVERANLUIDTable = DirectCast(GetSafeChildTableProperties("ZHLVERANLUID"), ZHLVERANLUIDTable)
            Dim safeRows As ModelRowCollection = sct.IndexContainer.GetIndex(sct.REFPKEYColumn).Rows(PKEY)
            If safeRows.Count <> 0 Then
              Return DirectCast(safeRows(0), ZHLVERANLUIDTable.ZHLVERANLUIDRow)
            Else
              Dim result As ZHLVERANLUIDTable.ZHLVERANLUIDRow = DirectCast(sct.NewRow, ZHLVERANLUIDTable.ZHLVERANLUIDRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              sct.AddRow(result)
              Return result
            End If
          End Get
        End Property

        ''' <summary>
        ''' Unlike the plain lookups, this setter also clears VALUE1 when the code changes.
        ''' </summary>
        Public Property ZHLVERANLUID As String
          Get
            Return ZHLVERANLUID_Row.VALUEDB
          End Get
          Set(value As String)
            Dim r As ZHLVERANLUIDTable.ZHLVERANLUIDRow = ZHLVERANLUID_Row
            If Not (CommonFunctions.Compare.String(r.VALUEDB, value)) Then
              r.VALUEDB = value
              r.VALUE = value
              ' VALUE1 is cleared so that whatever it held for the old code does not stay attached
              ' to the new one. Assigning an unchanged code skips this block and leaves VALUE1 as
              ' it was.
              r.VALUE1 = Nothing
            End If
            r = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE; VALUE1 is not exposed by this trio.
        ''' </summary>
        Public ReadOnly Property ZHLVERANLUID_DESC() As String
          Get
            Return ZHLVERANLUID_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same lookup-or-create steps, against the "WBELASTETUID" child table.
        ''' </summary>
        Public ReadOnly Property WBELASTETUID_Row() As WBELASTETUIDTable.WBELASTETUIDRow
          Get
            Dim sct As WBELASTETUIDTable = DirectCast(GetSafeChildTableProperties("WBELASTETUID"), WBELASTETUIDTable)
            Dim safeRows As ModelRowCollection = sct.IndexContainer.GetIndex(sct.REFPKEYColumn).Rows(PKEY)
            If safeRows.Count <> 0 Then
              Return DirectCast(safeRows(0), WBELASTETUIDTable.WBELASTETUIDRow)
            Else
              Dim result As WBELASTETUIDTable.WBELASTETUIDRow = DirectCast(sct.NewRow, WBELASTETUIDTable.WBELASTETUIDRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              sct.AddRow(result)
              Return result
            End If
          End Get
        End Property

        ''' <summary>
        ''' Same rule as ZHLVERANLUID: a changed code also resets VALUE1 to Nothing.
        ''' </summary>
        Public Property WBELASTETUID As String
          Get
            Return WBELASTETUID_Row.VALUEDB
          End Get
          Set(value As String)
            Dim r As WBELASTETUIDTable.WBELASTETUIDRow = WBELASTETUID_Row
            If Not (CommonFunctions.Compare.String(r.VALUEDB, value)) Then
              r.VALUEDB = value
              r.VALUE = value
              ' Cleared only inside the change branch, so re-assigning the current code leaves
              ' VALUE1 intact.
              r.VALUE1 = Nothing
            End If
            r = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the WBELASTETUID child row.
        ''' </summary>
        Public ReadOnly Property WBELASTETUID_DESC() As String
          Get
            Return WBELASTETUID_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same lookup-or-create steps, against the "WBELASTENUID" child table.
        ''' </summary>
        Public ReadOnly Property WBELASTENUID_Row() As WBELASTENUIDTable.WBELASTENUIDRow
          Get
            Dim sct As WBELASTENUIDTable = DirectCast(GetSafeChildTableProperties("WBELASTENUID"), WBELASTENUIDTable)
            Dim safeRows As ModelRowCollection = sct.IndexContainer.GetIndex(sct.REFPKEYColumn).Rows(PKEY)
            If safeRows.Count <> 0 Then
              Return DirectCast(safeRows(0), WBELASTENUIDTable.WBELASTENUIDRow)
            Else
              Dim result As WBELASTENUIDTable.WBELASTENUIDRow = DirectCast(sct.NewRow, WBELASTENUIDTable.WBELASTENUIDRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              sct.AddRow(result)
              Return result
            End If
          End Get
        End Property

        ''' <summary>
        ''' Same rule as the other UID lookups: a changed code resets VALUE1 as well.
        ''' </summary>
        Public Property WBELASTENUID As String
          Get
            Return WBELASTENUID_Row.VALUEDB
          End Get
          Set(value As String)
            Dim r As WBELASTENUIDTable.WBELASTENUIDRow = WBELASTENUID_Row
            If Not (CommonFunctions.Compare.String(r.VALUEDB, value)) Then
              r.VALUEDB = value
              r.VALUE = value
              ' VALUE1 is reset together with the code, keeping it from outliving the code it
              ' belonged to.
              r.VALUE1 = Nothing
            End If
            r = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the WBELASTENUID child row.
        ''' </summary>
        Public ReadOnly Property WBELASTENUID_DESC() As String
          Get
            Return WBELASTENUID_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same lookup-or-create steps, against the "WBELSTSL" child table.
        ''' </summary>
        Public ReadOnly Property WBELSTSL_Row() As WBELSTSLTable.WBELSTSLRow
          Get
            Dim sct As WBELSTSLTable = DirectCast(GetSafeChildTableProperties("WBELSTSL"), WBELSTSLTable)
            Dim safeRows As ModelRowCollection = sct.IndexContainer.GetIndex(sct.REFPKEYColumn).Rows(PKEY)
            If safeRows.Count <> 0 Then
              Return DirectCast(safeRows(0), WBELSTSLTable.WBELSTSLRow)
            Else
              Dim result As WBELSTSLTable.WBELSTSLRow = DirectCast(sct.NewRow, WBELSTSLTable.WBELSTSLRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              sct.AddRow(result)
              Return result
            End If
          End Get
        End Property

        ''' <summary>
        ''' Plain write rule: no VALUE1 reset, unlike the UID lookups above.
        ''' </summary>
        Public Property WBELSTSL As String
          Get
            Return WBELSTSL_Row.VALUEDB
          End Get
          Set(value As String)
            Dim r As WBELSTSLTable.WBELSTSLRow = WBELSTSL_Row
            If Not (CommonFunctions.Compare.String(r.VALUEDB, value)) Then
              r.VALUEDB = value
              r.VALUE = value
            End If
            r = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the WBELSTSL child row; reading it on a parent without that child
        ''' creates one.
        ''' </summary>
        Public ReadOnly Property WBELSTSL_DESC() As String
          Get
            Return WBELSTSL_Row.VALUE
          End Get
        End Property

      End Class

    End Class


    Partial Public Class RT_AKTETable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' RT_AKTE has no REFPKEY column, so its rows cannot be found with the REFPKEY lookup used by
      ''' the P5RENNETO row accessors.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
      ''' <summary>
      ''' The string columns default to Nothing. An unset LANDSL, VGART, ANMNR or STATUSTX therefore
      ''' reads as Nothing, not as an empty string.
      ''' </summary>
      Public ReadOnly LANDSLColumn As New ModelColumn(Of String)("LANDSL", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VGARTColumn As New ModelColumn(Of String)("VGART", Nothing, New ModelColumnFilter() {})
      Public ReadOnly ANMNRColumn As New ModelColumn(Of String)("ANMNR", Nothing, New ModelColumnFilter() {})
      Public ReadOnly STATUSTXColumn As New ModelColumn(Of String)("STATUSTX", Nothing, New ModelColumnFilter() {})
      ''' <summary>
      ''' The integer columns IDX and REFIDX default to 0, so a row whose position was never set
      ''' reads as 0.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
      Public ReadOnly REFIDXColumn As New ModelColumn(Of Integer)("REFIDX", 0, New ModelColumnFilter() {})

      ''' <summary>
      ''' Builds the table without a parent; Clone uses this constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("RT_AKTE")
        ' Columns are added before InitClass runs in both constructors, so InitClass already sees
        ' the full column set.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the table as a child of the given P5RENNETOTable under the name "RT_AKTE".
      ''' </summary>
      Public Sub New(parentTable As P5RENNETOTable)
        MyBase.New("RT_AKTE", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Creates a new table through the parameterless constructor and copies only this table's
      ''' Expressions and ExtendedProperties onto it. No rows are copied, and the clone is given no
      ''' parent table here.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim tbl As New RT_AKTETable
        MyBase.Expressions.CopyTo(tbl.Expressions)
        MyBase.ExtendedProperties.CopyTo(tbl.ExtendedProperties)
        Return tbl
      End Function

      ''' <summary>
      ''' The order of these calls fixes the order of Columns. PKEYColumn, flagged IsPKey, comes
      ''' first.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(LANDSLColumn)
        Columns.Add(VGARTColumn)
        Columns.Add(ANMNRColumn)
        Columns.Add(STATUSTXColumn)
        Columns.Add(IDXColumn)
        Columns.Add(REFIDXColumn)
      End Sub

      ''' <summary>
      ''' Sets the primary key to the row's RowIdentifier, so a row from NewRow already has a key
      ''' before any caller assigns PKEY.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates the typed row and keys it through InitRow. It is not added to the table here;
      ''' callers must add it themselves.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New RT_AKTERow(Me))
      End Function

      ''' <summary>
      ''' Tells the base table which row class this table produces, matching what NewRow builds.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(RT_AKTERow)
        End Get
      End Property

      ''' <summary>
      ''' Classifies the table as OSRX; BUTYPTable reports the same kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.OSRX
        End Get
      End Property

      ''' <summary>
      ''' Typed row for RT_AKTE. Each property reads or writes one column of its table through the
      ''' generic [Get] and [Set] calls.
      ''' </summary>
      Public Class RT_AKTERow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As RT_AKTETable)
          MyBase.New(table)

        End Sub

        ''' <summary>
        ''' Every accessor casts _container to RT_AKTETable to reach the column object. The cast
        ''' throws InvalidCastException if the row belongs to a table of another type.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, RT_AKTETable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, RT_AKTETable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Same cast-then-access pattern as PKEY, for LANDSL.
        ''' </summary>
        Public Property LANDSL As String
          Get
            Return [Get](Of String)(DirectCast(_container, RT_AKTETable).LANDSLColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, RT_AKTETable).LANDSLColumn, value)
          End Set
        End Property

        Public Property VGART As String
          Get
            Return [Get](Of String)(DirectCast(_container, RT_AKTETable).VGARTColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, RT_AKTETable).VGARTColumn, value)
          End Set
        End Property

        Public Property ANMNR As String
          Get
            Return [Get](Of String)(DirectCast(_container, RT_AKTETable).ANMNRColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, RT_AKTETable).ANMNRColumn, value)
          End Set
        End Property

        Public Property STATUSTX As String
          Get
            Return [Get](Of String)(DirectCast(_container, RT_AKTETable).STATUSTXColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, RT_AKTETable).STATUSTXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The integer column was declared with a default of 0, which is what an unset IDX holds.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, RT_AKTETable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(DirectCast(_container, RT_AKTETable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFIDX is an integer column with a default of 0, like IDX.
        ''' </summary>
        Public Property REFIDX As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, RT_AKTETable).REFIDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(DirectCast(_container, RT_AKTETable).REFIDXColumn, value)
          End Set
        End Property


      End Class

    End Class

    Partial Public Class BUTYPTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' BUTYP rows link to their P5RENNETO record through REFPKEY. Like the lookup tables above, they
      ''' keep VALUEDB beside VALUE.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
      ''' <summary>
      ''' Default Nothing: a BUTYP row created without setting REFPKEY is tied to no parent row.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
      ''' <summary>
      ''' VALUE and VALUEDB follow the same two-field layout as the lookup rows above. VALUEFIC,
      ''' VALUEQMODE and VALUEINFOCONDPARAM are extra string columns, each defaulting to Nothing.
      ''' </summary>
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

      ''' <summary>
      ''' Parameterless constructor used by Clone; the table has no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BUTYP")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the table as a child of the given P5RENNETOTable under the name "BUTYP".
      ''' </summary>
      Public Sub New(parentTable As P5RENNETOTable)
        MyBase.New("BUTYP", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Copies only Expressions and ExtendedProperties onto a fresh, parentless table; rows are
      ''' not copied.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim tbl As New BUTYPTable
        MyBase.Expressions.CopyTo(tbl.Expressions)
        MyBase.ExtendedProperties.CopyTo(tbl.ExtendedProperties)
        Return tbl
      End Function

      ''' <summary>
      ''' Adds PKEYColumn first, then the link, index and value columns in this fixed order.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Keys a new row with its RowIdentifier, so it has a primary key before a caller assigns
      ''' one.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Returns a keyed but unattached row; the caller must add it to the table.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BUTYPRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BUTYPRow)
        End Get
      End Property

      ''' <summary>
      ''' Same OSRX kind as RT_AKTETable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.OSRX
        End Get
      End Property

      Partial Public Class BUTYPRow
        Inherits ObroFen.Data.ModelRow
        ''' <summary>
        ''' Binds the row to its BUTYPTable; typed column accessors for this row are not declared in
        ''' this part of the class.
        ''' </summary>
        Public Sub New(table As BUTYPTable)
          MyBase.New(table)

        End Sub

      End Class

    End Class

  End Class


End Namespace
