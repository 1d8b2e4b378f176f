' Adds accessors to the parent row type that reach its child rows through each child table's
' REFPKEY index, matched against this row's PKEY. Two child tables, TRAPOIDBER and VIELZWIDBER,
' hold many rows per parent. Their rows can be reached by position or by IDDB value, and can be
' grown on demand up to the requested position. The other child tables are used as one row per
' parent: their row accessor returns the first match or adds a new row, so even reading a value
' can add a row. The value properties read and write VALUEDB through these accessors, and the file
' also declares the typed column fields of AKTEEX01Table.
Namespace BaseTypes.PW.AKTE

  Partial Public Class P5AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class P5AKTETable
      Inherits ObroFen.Data.Specialized.ModelTable


      Partial Public Class P5AKTERow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Returns the child at position rowIndex among this parent's TRAPOIDBER rows, in the order
        ''' the REFPKEY index yields them. If too few exist, it returns Nothing when ensureRow is
        ''' False. When ensureRow is True, it appends rows until the position exists and returns the
        ''' last row appended.
        ''' </summary>
        Public ReadOnly Property [TRAPOIDBER_Row](ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow
          Get
            ' DirectCast throws an InvalidCastException, rather than yielding Nothing, if the
            ' table found under this name is not a TRAPOIDBERTable.
            Dim childTable As TRAPOIDBERView.TRAPOIDBERTable = DirectCast(GetSafeChildTableProperties("TRAPOIDBER"), TRAPOIDBERView.TRAPOIDBERTable)
            ' The lookup uses REFPKEY alone, so every child of this parent counts toward rowIndex
            ' whatever its IDDB.
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            If elementRows.Count > rowIndex Then
              Return DirectCast(elementRows(rowIndex), TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
            ElseIf ensureRow Then
              Dim newRow As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow
              ' Each pass sets IDX to the count before the add. With no existing rows and rowIndex
              ' 2, the loop makes rows with IDX 0, 1 and 2 and returns the one with IDX 2. The
              ' exit test rereads elementRows.Count, so it ends only once AddRow makes the new
              ' rows show up in this index result.
              Do
                newRow = DirectCast(childTable.NewRow(), TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
                ' A new GUID in "N" format (32 hex digits, no hyphens) gives each child its own
                ' key, and REFPKEY ties it to this parent.
                newRow.PKEY = Guid.NewGuid.ToString("N")
                newRow.REFPKEY = Me.PKEY
                newRow.IDX = elementRows.Count
                childTable.AddRow(newRow)
              Loop While elementRows.Count <= rowIndex
              Return newRow
            Else
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' Works like the positional overload but counts only children whose IDDB equals id.
        ''' skipRows picks the zero-based nth such match, and rows created here get IDDB set to id.
        ''' </summary>
        Public ReadOnly Property [TRAPOIDBER_Row](ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow
          Get
            Dim childTable As TRAPOIDBERView.TRAPOIDBERTable = DirectCast(GetSafeChildTableProperties("TRAPOIDBER"), TRAPOIDBERView.TRAPOIDBERTable)
            ' This is a two-column index on REFPKEY and IDDB, so only this parent's rows carrying
            ' this id are counted.
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(Me.PKEY, id)
            If elementRows.Count > skipRows Then
              Return DirectCast(elementRows(skipRows), TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
            ElseIf ensureRow Then
              Dim newRow As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow
              Do
                newRow = DirectCast(childTable.NewRow(), TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
                newRow.PKEY = Guid.NewGuid.ToString("N")
                newRow.REFPKEY = Me.PKEY
                ' IDX here is the number of rows already holding this id, not the number of all
                ' children. With two children under another id and none under this one, the first
                ' row created gets IDX 0.
                newRow.IDX = elementRows.Count
                newRow.IDDB = id
                childTable.AddRow(newRow)
              Loop While elementRows.Count <= skipRows
              Return newRow
            Else
              Return Nothing
            End If
          End Get
        End Property


        ''' <summary>
        ''' Enumerates every child of this parent without creating any; the sequence is empty when
        ''' there are none.
        ''' </summary>
        Public ReadOnly Property [TRAPOIDBER_Rows]() As IEnumerable(Of TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
          Get
            Dim childTable As TRAPOIDBERView.TRAPOIDBERTable = DirectCast(GetSafeChildTableProperties("TRAPOIDBER"), TRAPOIDBERView.TRAPOIDBERTable)
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            Return elementRows.AsEnumerable(Of TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' Yields only this parent's children whose IDDB equals id, again without creating rows.
        ''' </summary>
        Public ReadOnly Property [TRAPOIDBER_Rows](ByVal id As String) As IEnumerable(Of TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
          Get
            Dim childTable As TRAPOIDBERView.TRAPOIDBERTable = DirectCast(GetSafeChildTableProperties("TRAPOIDBER"), TRAPOIDBERView.TRAPOIDBERTable)
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(Me.PKEY, id)
            Return elementRows.AsEnumerable(Of TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' Reading gives the IDDB at a position, or Nothing when no row exists there. Writing first
        ''' grows the list, so setting index 3 on an empty list also adds rows at positions 0 to 2,
        ''' and only the last one receives the value.
        ''' </summary>
        Public Property [TRAPOId](ByVal index As Integer) As String
          Get
            Return Me.TRAPOIDBER_Row(index)?.IDDB
          End Get
          Set(ByVal value As String)
            Me.TRAPOIDBER_Row(index, True).IDDB = value
          End Set
        End Property

        ''' <summary>
        ''' Gives the VALUEDB of the skipRows-th child carrying this id. Reading never adds rows,
        ''' while writing adds rows with this id as needed and then sets VALUEDB only, leaving VALUE
        ''' untouched.
        ''' </summary>
        Public Property TRAPOEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
          Get
            Dim element = Me.TRAPOIDBER_Row(id, False, skipRows)
            Return If(element Is Nothing, Nothing, element.VALUEDB)
          End Get
          Set(ByVal value As String)
            Me.TRAPOIDBER_Row(id, True, skipRows).VALUEDB = value
          End Set
        End Property

        ''' <summary>
        ''' Positional counterpart that ignores IDDB: it gives the VALUEDB of the child at index, or
        ''' Nothing if there is none. The setter can add rows up to that index.
        ''' </summary>
        Public Property TRAPOEl(ByVal index As Integer) As String
          Get
            Dim element = Me.TRAPOIDBER_Row(index)
            Return If(element Is Nothing, Nothing, element.VALUEDB)
          End Get
          Set(ByVal value As String)
            Me.TRAPOIDBER_Row(index, True).VALUEDB = value
          End Set
        End Property


        ''' <summary>
        ''' Single-row child: returns the first VGART row for this parent, or adds one with a fresh
        ''' key when none exists. The result is therefore never Nothing, but a read can enlarge the
        ''' child table.
        ''' </summary>
        Public ReadOnly Property [VGART_Row]() As P5AKTEView.VGARTTable.VGARTRow
          Get
            Dim childTable As P5AKTEView.VGARTTable = DirectCast(GetSafeChildTableProperties("VGART"), P5AKTEView.VGARTTable)
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            ' Count is an Integer used as a condition, so VB treats any nonzero count as True and
            ' zero as False.
            If elementRows.Count Then Return DirectCast(elementRows(0), P5AKTEView.VGARTTable.VGARTRow)
            Dim newRow = DirectCast(childTable.NewRow(), P5AKTEView.VGARTTable.VGARTRow)
            newRow.PKEY = Guid.NewGuid.ToString("N")
            newRow.REFPKEY = Me.PKEY
            ' Unlike the multi-row accessors, this creates rows without setting IDX.
            childTable.AddRow(newRow)
            Return newRow
          End Get
        End Property

        ''' <summary>
        ''' The getter goes through VGART_Row, so merely reading the value adds the child row if it
        ''' is missing.
        ''' </summary>
        Public Property [VGART]() As String
          Get
            Return Me.VGART_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.VGART_Row
              ' Both fields change only when Compare.String reports a difference, so assigning the
              ' current value writes nothing. After a change, VALUE holds the same text as
              ' VALUEDB.
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE rather than VALUEDB; the setter above writes the two together.
        ''' </summary>
        Public ReadOnly Property [VGART_DESC]() As String
          Get
            Return Me.VGART_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' This is the same find-or-create accessor as VGART_Row, applied to the NAMEAGANID child
        ''' table.
        ''' </summary>
        Public ReadOnly Property [NAMEAGANID_Row]() As P5AKTEView.NAMEAGANIDTable.NAMEAGANIDRow
          Get
            Dim childTable As P5AKTEView.NAMEAGANIDTable = DirectCast(GetSafeChildTableProperties("NAMEAGANID"), P5AKTEView.NAMEAGANIDTable)
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            If elementRows.Count Then Return DirectCast(elementRows(0), P5AKTEView.NAMEAGANIDTable.NAMEAGANIDRow)
            Dim newRow = DirectCast(childTable.NewRow(), P5AKTEView.NAMEAGANIDTable.NAMEAGANIDRow)
            newRow.PKEY = Guid.NewGuid.ToString("N")
            newRow.REFPKEY = Me.PKEY
            childTable.AddRow(newRow)
            Return newRow
          End Get
        End Property

        ''' <summary>
        ''' Reading adds the NAMEAGANID row when absent, and writing sets VALUEDB and VALUE together
        ''' only when the value differs.
        ''' </summary>
        Public Property [NAMEAGANID]() As String
          Get
            Return Me.NAMEAGANID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.NAMEAGANID_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the VALUE of the NAMEAGANID row, which the setter keeps in step with VALUEDB.
        ''' </summary>
        Public ReadOnly Property [NAMEAGANID_DESC]() As String
          Get
            Return Me.NAMEAGANID_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Find-or-create accessor for the STATUSSACH row; a second or later match under this
        ''' parent is never returned here.
        ''' </summary>
        Public ReadOnly Property [STATUSSACH_Row]() As P5AKTEView.STATUSSACHTable.STATUSSACHRow
          Get
            Dim childTable As P5AKTEView.STATUSSACHTable = DirectCast(GetSafeChildTableProperties("STATUSSACH"), P5AKTEView.STATUSSACHTable)
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            If elementRows.Count Then Return DirectCast(elementRows(0), P5AKTEView.STATUSSACHTable.STATUSSACHRow)
            Dim newRow = DirectCast(childTable.NewRow(), P5AKTEView.STATUSSACHTable.STATUSSACHRow)
            newRow.PKEY = Guid.NewGuid.ToString("N")
            newRow.REFPKEY = Me.PKEY
            childTable.AddRow(newRow)
            Return newRow
          End Get
        End Property

        ''' <summary>
        ''' This is the STATUSSACH code, stored in VALUEDB; a read can add the row as a side effect.
        ''' </summary>
        Public Property [STATUSSACH]() As String
          Get
            Return Me.STATUSSACH_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.STATUSSACH_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Description text of STATUSSACH, read from VALUE.
        ''' </summary>
        Public ReadOnly Property [STATUSSACH_DESC]() As String
          Get
            Return Me.STATUSSACH_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Returns the first STATUSAKT child of this parent, adding one when the index lookup finds
        ''' none.
        ''' </summary>
        Public ReadOnly Property [STATUSAKT_Row]() As P5AKTEView.STATUSAKTTable.STATUSAKTRow
          Get
            Dim childTable As P5AKTEView.STATUSAKTTable = DirectCast(GetSafeChildTableProperties("STATUSAKT"), P5AKTEView.STATUSAKTTable)
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            If elementRows.Count Then Return DirectCast(elementRows(0), P5AKTEView.STATUSAKTTable.STATUSAKTRow)
            Dim newRow = DirectCast(childTable.NewRow(), P5AKTEView.STATUSAKTTable.STATUSAKTRow)
            newRow.PKEY = Guid.NewGuid.ToString("N")
            newRow.REFPKEY = Me.PKEY
            childTable.AddRow(newRow)
            Return newRow
          End Get
        End Property

        ''' <summary>
        ''' The getter and setter both go through STATUSAKT_Row, so either can add the row. An
        ''' unchanged value leaves both columns untouched.
        ''' </summary>
        Public Property [STATUSAKT]() As String
          Get
            Return Me.STATUSAKT_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.STATUSAKT_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE of the STATUSAKT row, which equals VALUEDB after any change made through the
        ''' setter above.
        ''' </summary>
        Public ReadOnly Property [STATUSAKT_DESC]() As String
          Get
            Return Me.STATUSAKT_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Single-row accessor for ERFVIELZW1ID, following the same first-match-or-create rule.
        ''' </summary>
        Public ReadOnly Property [ERFVIELZW1ID_Row]() As P5AKTEView.ERFVIELZW1IDTable.ERFVIELZW1IDRow
          Get
            Dim childTable As P5AKTEView.ERFVIELZW1IDTable = DirectCast(GetSafeChildTableProperties("ERFVIELZW1ID"), P5AKTEView.ERFVIELZW1IDTable)
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            If elementRows.Count Then Return DirectCast(elementRows(0), P5AKTEView.ERFVIELZW1IDTable.ERFVIELZW1IDRow)
            Dim newRow = DirectCast(childTable.NewRow(), P5AKTEView.ERFVIELZW1IDTable.ERFVIELZW1IDRow)
            newRow.PKEY = Guid.NewGuid.ToString("N")
            newRow.REFPKEY = Me.PKEY
            childTable.AddRow(newRow)
            Return newRow
          End Get
        End Property

        ''' <summary>
        ''' Writes go to VALUEDB and VALUE together, guarded by the Compare.String check.
        ''' </summary>
        Public Property [ERFVIELZW1ID]() As String
          Get
            Return Me.ERFVIELZW1ID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.ERFVIELZW1ID_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the ERFVIELZW1ID row's VALUE column.
        ''' </summary>
        Public ReadOnly Property [ERFVIELZW1ID_DESC]() As String
          Get
            Return Me.ERFVIELZW1ID_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Single-row accessor for ERFVIELZW2ID, kept separate from ERFVIELZW1ID in its own child
        ''' table.
        ''' </summary>
        Public ReadOnly Property [ERFVIELZW2ID_Row]() As P5AKTEView.ERFVIELZW2IDTable.ERFVIELZW2IDRow
          Get
            Dim childTable As P5AKTEView.ERFVIELZW2IDTable = DirectCast(GetSafeChildTableProperties("ERFVIELZW2ID"), P5AKTEView.ERFVIELZW2IDTable)
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            If elementRows.Count Then Return DirectCast(elementRows(0), P5AKTEView.ERFVIELZW2IDTable.ERFVIELZW2IDRow)
            Dim newRow = DirectCast(childTable.NewRow(), P5AKTEView.ERFVIELZW2IDTable.ERFVIELZW2IDRow)
            newRow.PKEY = Guid.NewGuid.ToString("N")
            newRow.REFPKEY = Me.PKEY
            childTable.AddRow(newRow)
            Return newRow
          End Get
        End Property

        ''' <summary>
        ''' Reading may add the ERFVIELZW2ID row, and writing the same value twice changes nothing
        ''' the second time.
        ''' </summary>
        Public Property [ERFVIELZW2ID]() As String
          Get
            Return Me.ERFVIELZW2ID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.ERFVIELZW2ID_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE, not VALUEDB, of the ERFVIELZW2ID row.
        ''' </summary>
        Public ReadOnly Property [ERFVIELZW2ID_DESC]() As String
          Get
            Return Me.ERFVIELZW2ID_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Find-or-create accessor for the STATUSTX child row of this parent.
        ''' </summary>
        Public ReadOnly Property [STATUSTX_Row]() As P5AKTEView.STATUSTXTable.STATUSTXRow
          Get
            Dim childTable As P5AKTEView.STATUSTXTable = DirectCast(GetSafeChildTableProperties("STATUSTX"), P5AKTEView.STATUSTXTable)
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            If elementRows.Count Then Return DirectCast(elementRows(0), P5AKTEView.STATUSTXTable.STATUSTXRow)
            Dim newRow = DirectCast(childTable.NewRow(), P5AKTEView.STATUSTXTable.STATUSTXRow)
            newRow.PKEY = Guid.NewGuid.ToString("N")
            newRow.REFPKEY = Me.PKEY
            childTable.AddRow(newRow)
            Return newRow
          End Get
        End Property

        ''' <summary>
        ''' This property holds a code of its own, separate from the STATUSTXID property further
        ''' down, which uses another child table.
        ''' </summary>
        Public Property [STATUSTX]() As String
          Get
            Return Me.STATUSTX_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.STATUSTX_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Description text held in VALUE of the STATUSTX row.
        ''' </summary>
        Public ReadOnly Property [STATUSTX_DESC]() As String
          Get
            Return Me.STATUSTX_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Positional accessor for the VIELZWIDBER children, with the same growth rule as
        ''' TRAPOIDBER_Row. Asking for position n with ensureRow True when m rows exist (m ≤ n) adds
        ''' n − m + 1 rows, so 1 existing row and n = 3 adds three.
        ''' </summary>
        Public ReadOnly Property [VIELZWIDBER_Row](ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
          Get
            Dim childTable As VIELZWIDBERView.VIELZWIDBERTable = DirectCast(GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            If elementRows.Count > rowIndex Then
              Return DirectCast(elementRows(rowIndex), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
            ElseIf ensureRow Then
              Dim newRow As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
              ' The loop keeps adding until the REFPKEY index shows more than rowIndex rows for
              ' this parent; the returned row is the last one added.
              Do
                newRow = DirectCast(childTable.NewRow(), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                newRow.PKEY = Guid.NewGuid.ToString("N")
                newRow.REFPKEY = Me.PKEY
                newRow.IDX = elementRows.Count
                childTable.AddRow(newRow)
              Loop While elementRows.Count <= rowIndex
              Return newRow
            Else
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' Selects among this parent's VIELZWIDBER rows carrying IDDB id, skipping the first
        ''' skipRows matches.
        ''' </summary>
        Public ReadOnly Property [VIELZWIDBER_Row](ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
          Get
            Dim childTable As VIELZWIDBERView.VIELZWIDBERTable = DirectCast(GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
            ' Counting is per (REFPKEY, IDDB) pair, so rows with other ids neither satisfy nor
            ' shift skipRows.
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(Me.PKEY, id)
            If elementRows.Count > skipRows Then
              Return DirectCast(elementRows(skipRows), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
            ElseIf ensureRow Then
              Dim newRow As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
              Do
                newRow = DirectCast(childTable.NewRow(), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                newRow.PKEY = Guid.NewGuid.ToString("N")
                newRow.REFPKEY = Me.PKEY
                ' IDX numbers the rows within this id only; elementRows here was already filtered
                ' by id.
                newRow.IDX = elementRows.Count
                newRow.IDDB = id
                childTable.AddRow(newRow)
              Loop While elementRows.Count <= skipRows
              Return newRow
            Else
              Return Nothing
            End If
          End Get
        End Property


        ''' <summary>
        ''' Lazily typed view over all VIELZWIDBER children of this parent; it never adds rows.
        ''' </summary>
        Public ReadOnly Property [VIELZWIDBER_Rows]() As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
          Get
            Dim childTable As VIELZWIDBERView.VIELZWIDBERTable = DirectCast(GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            Return elementRows.AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' Restricts the view to rows whose IDDB equals id.
        ''' </summary>
        Public ReadOnly Property [VIELZWIDBER_Rows](ByVal id As String) As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
          Get
            Dim childTable As VIELZWIDBERView.VIELZWIDBERTable = DirectCast(GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(Me.PKEY, id)
            Return elementRows.AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' The getter's null-conditional gives Nothing for a missing position, while the setter
        ''' extends the list up to index before writing IDDB.
        ''' </summary>
        Public Property [VIELZWId](ByVal index As Integer) As String
          Get
            Return Me.VIELZWIDBER_Row(index)?.IDDB
          End Get
          Set(ByVal value As String)
            Me.VIELZWIDBER_Row(index, True).IDDB = value
          End Set
        End Property

        ''' <summary>
        ''' The getter reads VALUEDB of the matching VIELZWIDBER row without creating it, while the
        ''' setter creates it with IDDB = id if needed. Only VALUEDB is written, not VALUE.
        ''' </summary>
        Public Property VIELZWEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
          Get
            Dim element = Me.VIELZWIDBER_Row(id, False, skipRows)
            Return If(element Is Nothing, Nothing, element.VALUEDB)
          End Get
          Set(ByVal value As String)
            Me.VIELZWIDBER_Row(id, True, skipRows).VALUEDB = value
          End Set
        End Property

        ''' <summary>
        ''' Positional form: the value at index regardless of IDDB, with rows added on write as in
        ''' VIELZWIDBER_Row.
        ''' </summary>
        Public Property VIELZWEl(ByVal index As Integer) As String
          Get
            Dim element = Me.VIELZWIDBER_Row(index)
            Return If(element Is Nothing, Nothing, element.VALUEDB)
          End Get
          Set(ByVal value As String)
            Me.VIELZWIDBER_Row(index, True).VALUEDB = value
          End Set
        End Property


        ''' <summary>
        ''' Find-or-create accessor for the STATUSTXID row, returning the first match under this
        ''' PKEY.
        ''' </summary>
        Public ReadOnly Property [STATUSTXID_Row]() As P5AKTEView.STATUSTXIDTable.STATUSTXIDRow
          Get
            Dim childTable As P5AKTEView.STATUSTXIDTable = DirectCast(GetSafeChildTableProperties("STATUSTXID"), P5AKTEView.STATUSTXIDTable)
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            If elementRows.Count Then Return DirectCast(elementRows(0), P5AKTEView.STATUSTXIDTable.STATUSTXIDRow)
            Dim newRow = DirectCast(childTable.NewRow(), P5AKTEView.STATUSTXIDTable.STATUSTXIDRow)
            newRow.PKEY = Guid.NewGuid.ToString("N")
            newRow.REFPKEY = Me.PKEY
            childTable.AddRow(newRow)
            Return newRow
          End Get
        End Property

        ''' <summary>
        ''' The getter can create the STATUSTXID row, and the setter mirrors a changed value into
        ''' VALUE.
        ''' </summary>
        Public Property [STATUSTXID]() As String
          Get
            Return Me.STATUSTXID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.STATUSTXID_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the STATUSTXID row.
        ''' </summary>
        Public ReadOnly Property [STATUSTXID_DESC]() As String
          Get
            Return Me.STATUSTXID_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Single-row accessor for LANDSL, adding a row keyed by a new GUID when this parent has
        ''' none.
        ''' </summary>
        Public ReadOnly Property [LANDSL_Row]() As P5AKTEView.LANDSLTable.LANDSLRow
          Get
            Dim childTable As P5AKTEView.LANDSLTable = DirectCast(GetSafeChildTableProperties("LANDSL"), P5AKTEView.LANDSLTable)
            Dim elementRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            If elementRows.Count Then Return DirectCast(elementRows(0), P5AKTEView.LANDSLTable.LANDSLRow)
            Dim newRow = DirectCast(childTable.NewRow(), P5AKTEView.LANDSLTable.LANDSLRow)
            newRow.PKEY = Guid.NewGuid.ToString("N")
            newRow.REFPKEY = Me.PKEY
            childTable.AddRow(newRow)
            Return newRow
          End Get
        End Property

        ''' <summary>
        ''' LANDSL code in VALUEDB; assignments that Compare.String treats as equal leave the row
        ''' untouched.
        ''' </summary>
        Public Property [LANDSL]() As String
          Get
            Return Me.LANDSL_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.LANDSL_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the LANDSL row, set alongside VALUEDB by the setter.
        ''' </summary>
        Public ReadOnly Property [LANDSL_DESC]() As String
          Get
            Return Me.LANDSL_Row.VALUE
          End Get
        End Property

      End Class

    End Class


    Partial Public Class AKTEEX01Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' These are typed column handles for AKTEEX01Table; as ReadOnly fields they can be assigned
      ''' only in a constructor of this class.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)


      Public ReadOnly APNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly APTELColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly APEMAILColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly APBEMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly TECHNOColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly DESCRIPTIONColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' WEIGHT and FACTOR hold Integer values and VALUE a Double, while every other column
      ''' declared here holds strings.
      ''' </summary>
      Public ReadOnly WEIGHTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

      Public ReadOnly FACTORColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of Double)

      Public ReadOnly INTNRColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly FACHGColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly ABLGColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly BEMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly LIPROColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly INHRIGHTSColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly VTRGINFColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly LIZBEMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly FEGRUBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)

    End Class

  End Class

End Namespace
