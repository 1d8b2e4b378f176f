' Gives each P5AKTE row typed access to its child rows in several child tables, where each child
' row links to its parent because its REFPKEY holds the parent's PKEY. Two children, TRAPOIDBER
' and VIELZWIDBER, can hold many rows per parent, addressed either by position or by IDDB value.
' Their accessors can append blank rows up to the requested position before a write. The remaining
' children hold one row per parent, which is created on first access, even by a read, and each
' exposes a string property plus a _DESC companion over the VALUEDB and VALUE columns. All lookups
' go through the child table's IndexContainer, so a row added by AddRow has to appear in those
' indexes before later calls and the creation loops can see it. AKTEEX01Table declares typed
' column fields for another table of the same view.
Option Strict On
Option Explicit On

Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions


Namespace BaseTypes.PW.AKTEFHG
    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class P5AKTETable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class P5AKTERow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' ID for Datenbank 1 Id for database
                ''' </summary>
                ''' <param name="index"></param>
                ''' <returns></returns>
                ''' <remarks>ID for Datenbank 1
                ''' Id for database</remarks>
                Public ReadOnly Property TRAPOIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow
                    Get
                        ' The name passed to GetSafeChildTableProperties selects the child table.
                        ' The DirectCast throws InvalidCastException if the returned object is not
                        ' a TRAPOIDBERTable, so the name string and the cast type must stay
                        ' paired.
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("TRAPOIDBER"), TRAPOIDBERView.TRAPOIDBERTable)
                        ' The single-column REFPKEY index yields every TRAPOIDBER row of this
                        ' parent, whatever its IDDB. rowIndex is a position in that list in index
                        ' order, not a value of the IDX column.
                        Dim tmpRows = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
                        ' A position that already exists returns that row untouched. For example,
                        ' with three child rows, rowIndex 2 returns the third row, and rowIndex 3
                        ' falls through to the creation branch or to Nothing.
                        If tmpRows.Count > rowIndex Then
                            Return DirectCast(tmpRows(rowIndex), TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
                        ElseIf ensureRow Then
                            ' tmpRow starts as Nothing, but the loop below always runs at least
                            ' once, because this branch is only reached when Count <= rowIndex,
                            ' which is the loop condition itself.
                            Dim tmpRow As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow = Nothing
                            ' Appends blank rows until the requested position exists. The loop
                            ' ends only if AddRow makes each new row appear in tmpRows, so that
                            ' Count grows by one per pass. With one existing row and rowIndex 2,
                            ' it adds rows with IDX 1 and IDX 2 and returns the second.
                            While (tmpRows.Count <= rowIndex)
                                tmpRow = CType(tmpTable.NewRow(), TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
                                ' Each new child gets its own key, a fresh GUID formatted with
                                ' "N", which is 32 hexadecimal digits without hyphens.
                                tmpRow.PKEY = Guid.NewGuid.ToString("N")
                                ' Setting REFPKEY to this row's PKEY links the new child to this
                                ' parent and is what puts it into the REFPKEY index read above.
                                tmpRow.REFPKEY = Me.PKEY
                                ' IDX takes the count before AddRow, so the padding rows get
                                ' consecutive values that start at the old count and end at
                                ' rowIndex.
                                tmpRow.IDX = tmpRows.Count
                                tmpTable.AddRow(tmpRow)
                            End While
                            ' Only the last row added, at position rowIndex, is returned. The
                            ' padding rows before it stay in the table with neither IDDB nor
                            ' VALUEDB set by this code.
                            Return tmpRow
                        Else
                            ' Without ensureRow, a missing position yields Nothing and leaves the
                            ' table unchanged. The TRAPOId and TRAPOEl getters rely on this to
                            ' read without creating rows.
                            Return Nothing
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' ID for Datenbank 1 Id for database
                ''' </summary>
                ''' <param name="id"></param>
                ''' <param name="skipRows"></param>
                ''' <returns></returns>
                ''' <remarks>ID for Datenbank 1
                ''' Id for database</remarks>
                Public ReadOnly Property TRAPOIDBER_Row( _
                                       ByVal id As String, _
                                       Optional ByVal ensureRow As Boolean = False, _
                                       Optional ByVal skipRows As Integer = 0) As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow
                    Get
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("TRAPOIDBER"), TRAPOIDBERView.TRAPOIDBERTable)
                        ' The two-column index narrows the children to those of this parent whose
                        ' IDDB equals id. skipRows therefore counts only rows sharing that id, so
                        ' skipRows 1 picks the second such row.
                        Dim tmpRows = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn, tmpTable.IDDBColumn).Rows(PKEY, id)
                        If tmpRows.Count > skipRows Then
                            Return DirectCast(tmpRows(skipRows), TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
                        ElseIf ensureRow Then
                            Dim tmpRow As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow = Nothing
                            ' Padding rows are added until skipRows + 1 rows carry this id. With
                            ' no row for id and skipRows 1, two rows are created with IDX 0 and 1,
                            ' and the second is returned.
                            While (tmpRows.Count <= skipRows)
                                tmpRow = CType(tmpTable.NewRow(), TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
                                tmpRow.PKEY = Guid.NewGuid.ToString("N")
                                tmpRow.REFPKEY = Me.PKEY
                                ' IDX here is the count of rows carrying this id, not of all this
                                ' parent's children. It therefore follows a different sequence
                                ' than in the position-based overload and can repeat values
                                ' already used by rows with other ids.
                                tmpRow.IDX = tmpRows.Count
                                ' Writing IDDB = id before AddRow makes the new row match the
                                ' (REFPKEY, IDDB) lookup. That is what lets the loop's Count rise
                                ' and lets a later call with the same id find the row.
                                tmpRow.IDDB = id
                                tmpTable.AddRow(tmpRow)
                            End While
                            Return tmpRow
                        Else
                            ' Without ensureRow, an id with too few rows yields Nothing. The
                            ' TRAPOEl(id) getter passes False, so reading by id never adds rows.
                            Return Nothing
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' ID for Datenbank 1 Id for database
                ''' </summary>
                ''' <value>ID for Datenbank 1
                ''' Id for database</value>
                ''' <returns></returns>
                ''' <remarks>ID for Datenbank 1
                ''' Id for database</remarks>
                Public ReadOnly Property TRAPOIDBER_Rows() As IEnumerable(Of TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
                    Get
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("TRAPOIDBER"), TRAPOIDBERView.TRAPOIDBERTable)
                        ' Returns all of this parent's TRAPOIDBER rows, typed through
                        ' AsEnumerable, in index order. Nothing is created here, unlike the _Row
                        ' accessors called with ensureRow.
                        Return tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
                    End Get
                End Property
                ''' <summary>
                ''' ID for Datenbank 1 Id for database
                ''' </summary>
                ''' <value>ID for Datenbank 1
                ''' Id for database</value>
                ''' <returns></returns>
                ''' <remarks>ID for Datenbank 1
                ''' Id for database</remarks>
                Public ReadOnly Property TRAPOIDBER_Rows(ByVal id As String) As IEnumerable(Of TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
                    Get
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("TRAPOIDBER"), TRAPOIDBERView.TRAPOIDBERTable)
                        ' Works like TRAPOIDBER_Rows() but restricts the result, through the
                        ' two-column index, to rows whose IDDB equals id.
                        Return tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn, tmpTable.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
                    End Get
                End Property
                ''' <summary>
                ''' ID for Datenbank 1 Id for database
                ''' </summary>
                ''' <param name="index"></param>
                ''' <returns></returns>
                ''' <remarks>ID for Datenbank 1
                ''' Id for database</remarks>
                Public Property TRAPOId(ByVal index As Integer) As String
                    Get
                        ' Reads by position only. A position beyond the existing rows returns
                        ' Nothing instead of creating a row.
                        Dim tmpRow = TRAPOIDBER_Row(index)
                        If (tmpRow Is Nothing) Then Return Nothing
                        Return tmpRow.IDDB
                    End Get
                    Set(ByVal value As String)
                        ' The setter first pads the child table with blank rows up to index if
                        ' needed, then overwrites that row's IDDB. IDDB is the column the id-based
                        ' accessors such as TRAPOEl(id) match against.
                        TRAPOIDBER_Row(index, True).IDDB = value
                    End Set
                End Property
                ''' <summary>
                ''' ID for Datenbank 1 Id for database
                ''' </summary>
                ''' <param name="id"></param>
                ''' <param name="skipRows"></param>
                ''' <returns></returns>
                ''' <remarks>ID for Datenbank 1
                ''' Id for database</remarks>
                Public Property TRAPOEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        ' Looks up the skipRows-th row whose IDDB equals id, passing ensureRow as
                        ' False so the read never adds rows. A missing row reads as Nothing.
                        Dim tmpRow = TRAPOIDBER_Row(id, False, skipRows)
                        If (tmpRow Is Nothing) Then Return Nothing
                        Return tmpRow.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Writing creates rows with IDDB = id as needed and then sets only
                        ' VALUEDB. Unlike the single-row setters below, it does not write VALUE,
                        ' and no equality check skips the write.
                        TRAPOIDBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property
                ''' <summary>
                ''' ID for Datenbank 1 Id for database
                ''' </summary>
                ''' <param name="index"></param>
                ''' <returns></returns>
                ''' <remarks>ID for Datenbank 1
                ''' Id for database</remarks>
                Public Property TRAPOEl(ByVal index As Integer) As String
                    Get
                        ' Position-based read of VALUEDB. Positions count all of this parent's
                        ' TRAPOIDBER rows regardless of their IDDB.
                        Dim tmpRow = TRAPOIDBER_Row(index)
                        If (tmpRow Is Nothing) Then Return Nothing
                        Return tmpRow.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Padding rows created here get no IDDB from this code. Set TRAPOId(index)
                        ' to give the row the id that TRAPOEl(id) matches on.
                        TRAPOIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property
                ''' <summary>
                ''' Returns this parent's single VGART child and creates it on first access. Even
                ''' reading VGART or VGART_DESC therefore adds a row to the child table.
                ''' </summary>
                Public ReadOnly Property VGART_Row() As VGARTTable.VGARTRow
                    Get
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("VGART"), VGARTTable)
                        Dim tmpRows = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
                        ' If more than one VGART row carries this PKEY, only the first in index
                        ' order is used, and the VGART accessors here never reach the others.
                        If tmpRows.Count <> 0 Then
                            Return DirectCast(tmpRows(0), VGARTTable.VGARTRow)
                        Else
                            ' The created row gets a fresh GUID key and the parent link but no
                            ' IDX. Its VALUEDB and VALUE are whatever NewRow supplies.
                            Dim tmpRow = DirectCast(tmpTable.NewRow, VGARTTable.VGARTRow)
                            tmpRow.PKEY = Guid.NewGuid.ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            ' AddRow puts the row into the REFPKEY index, so the next call finds
                            ' it through tmpRows(0) instead of creating another.
                            tmpTable.AddRow(tmpRow)
                            Return tmpRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Vergabeart / Begründung
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public Property VGART() As String
                    Get
                        ' Reading goes through VGART_Row, so it creates the child row if none
                        ' exists yet.
                        Return Me.VGART_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With Me.VGART_Row
                            ' If Compare.String reports the stored and new values as equal, the
                            ' setter returns without touching either column.
                            If (Compare.String(.VALUEDB, Value)) Then Return
                            .VALUEDB = Value
                            ' VALUE receives the same string as VALUEDB, so VGART_DESC returns the
                            ' new value until VALUE is assigned separately.
                            .VALUE = Value
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Vergabeart / Begründung Description
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks>Vergabeart / Begründung
                ''' Description</remarks>
                Public ReadOnly Property VGART_DESC() As String
                    Get
                        ' Returns VALUE rather than VALUEDB. The two hold the same text right
                        ' after the VGART setter runs.
                        Return Me.VGART_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same one-row-per-parent pattern as VGART_Row, applied to the NAMEAGANID child
                ''' table. The name string and the cast type must match, or the DirectCast throws.
                ''' </summary>
                Public ReadOnly Property NAMEAGANID_Row() As NAMEAGANIDTable.NAMEAGANIDRow
                    Get
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("NAMEAGANID"), NAMEAGANIDTable)
                        Dim tmpRows = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
                        ' Any non-zero count means at least one NAMEAGANID row links to this
                        ' parent, and the first one found is treated as the only one.
                        If tmpRows.Count <> 0 Then
                            Return DirectCast(tmpRows(0), NAMEAGANIDTable.NAMEAGANIDRow)
                        Else
                            Dim tmpRow = DirectCast(tmpTable.NewRow, NAMEAGANIDTable.NAMEAGANIDRow)
                            tmpRow.PKEY = Guid.NewGuid.ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            tmpTable.AddRow(tmpRow)
                            Return tmpRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Name Auftraggeber ID
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public Property NAMEAGANID() As String
                    Get
                        ' On a parent that has no NAMEAGANID child yet, simply reading this
                        ' property adds one to the child table.
                        Return Me.NAMEAGANID_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With Me.NAMEAGANID_Row
                            ' Assigning the current value again is a no-op, as judged by
                            ' Compare.String, so neither column is rewritten.
                            If (Compare.String(.VALUEDB, Value)) Then Return
                            .VALUEDB = Value
                            .VALUE = Value
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Name Auftraggeber ID Description
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks>Name Auftraggeber ID
                ''' Description</remarks>
                Public ReadOnly Property NAMEAGANID_DESC() As String
                    Get
                        ' The description comes from the VALUE column of the same child row that
                        ' NAMEAGANID reads VALUEDB from.
                        Return Me.NAMEAGANID_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' One-row child accessor for STATUSSACH. It creates and adds the row when none
                ''' links to this PKEY.
                ''' </summary>
                Public ReadOnly Property STATUSSACH_Row() As STATUSSACHTable.STATUSSACHRow
                    Get
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("STATUSSACH"), STATUSSACHTable)
                        ' The lookup keys on this row's current PKEY. If PKEY changes after
                        ' children exist, this accessor misses them and creates a new child.
                        Dim tmpRows = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
                        If tmpRows.Count <> 0 Then
                            Return DirectCast(tmpRows(0), STATUSSACHTable.STATUSSACHRow)
                        Else
                            Dim tmpRow = DirectCast(tmpTable.NewRow, STATUSSACHTable.STATUSSACHRow)
                            tmpRow.PKEY = Guid.NewGuid.ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            tmpTable.AddRow(tmpRow)
                            Return tmpRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Sachbearbeiter bzw. Status der Sache
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public Property STATUSSACH() As String
                    Get
                        ' A read returns VALUEDB of the single STATUSSACH child and creates that
                        ' child first if it is missing.
                        Return Me.STATUSSACH_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With Me.STATUSSACH_Row
                            ' An unchanged value ends the setter early, so VALUE keeps any text
                            ' assigned to it separately.
                            If (Compare.String(.VALUEDB, Value)) Then Return
                            .VALUEDB = Value
                            .VALUE = Value
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Sachbearbeiter bzw. Status der Sache Description
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks>Sachbearbeiter bzw. Status der Sache
                ''' Description</remarks>
                Public ReadOnly Property STATUSSACH_DESC() As String
                    Get
                        ' Reads VALUE, which the STATUSSACH setter keeps equal to VALUEDB whenever
                        ' it actually writes.
                        Return Me.STATUSSACH_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' One-row child accessor for STATUSAKT, following the same find-first-or-create
                ''' rule as the accessors above.
                ''' </summary>
                Public ReadOnly Property STATUSAKT_Row() As STATUSAKTTable.STATUSAKTRow
                    Get
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("STATUSAKT"), STATUSAKTTable)
                        Dim tmpRows = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
                        ' With a matching row present, the first one in the REFPKEY index is
                        ' returned and no row is added.
                        If tmpRows.Count <> 0 Then
                            Return DirectCast(tmpRows(0), STATUSAKTTable.STATUSAKTRow)
                        Else
                            ' A new STATUSAKT child gets a fresh GUID PKEY and this row's PKEY as
                            ' REFPKEY before AddRow, so later lookups find it.
                            Dim tmpRow = DirectCast(tmpTable.NewRow, STATUSAKTTable.STATUSAKTRow)
                            tmpRow.PKEY = Guid.NewGuid.ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            tmpTable.AddRow(tmpRow)
                            Return tmpRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Sachbearbeiter bzw. Status des Vorgangs
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public Property STATUSAKT() As String
                    Get
                        ' Reading STATUSAKT goes through STATUSAKT_Row and may therefore add a
                        ' child row.
                        Return Me.STATUSAKT_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With Me.STATUSAKT_Row
                            ' The equality check compares against VALUEDB only. If VALUE was
                            ' changed elsewhere, assigning the same VALUEDB text does not bring
                            ' VALUE back in line.
                            If (Compare.String(.VALUEDB, Value)) Then Return
                            .VALUEDB = Value
                            .VALUE = Value
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Sachbearbeiter bzw. Status des Vorgangs Description
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks>Sachbearbeiter bzw. Status des Vorgangs
                ''' Description</remarks>
                Public ReadOnly Property STATUSAKT_DESC() As String
                    Get
                        ' Returns the VALUE column of the STATUSAKT child, creating that child if
                        ' needed.
                        Return Me.STATUSAKT_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' One-row child accessor for ERFVIELZW1ID. Each call repeats the index lookup, so
                ''' it reflects rows added or removed since the previous call.
                ''' </summary>
                Public ReadOnly Property ERFVIELZW1ID_Row() As ERFVIELZW1IDTable.ERFVIELZW1IDRow
                    Get
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("ERFVIELZW1ID"), ERFVIELZW1IDTable)
                        Dim tmpRows = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
                        ' The first matching row wins. Extra ERFVIELZW1ID rows for this parent are
                        ' never reached through this accessor.
                        If tmpRows.Count <> 0 Then
                            Return DirectCast(tmpRows(0), ERFVIELZW1IDTable.ERFVIELZW1IDRow)
                        Else
                            Dim tmpRow = DirectCast(tmpTable.NewRow, ERFVIELZW1IDTable.ERFVIELZW1IDRow)
                            tmpRow.PKEY = Guid.NewGuid.ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            tmpTable.AddRow(tmpRow)
                            Return tmpRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Erfassung Vielzweck 1 ID
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public Property ERFVIELZW1ID() As String
                    Get
                        ' Reading returns VALUEDB of the single ERFVIELZW1ID child and adds that
                        ' child first if it is missing.
                        Return Me.ERFVIELZW1ID_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With Me.ERFVIELZW1ID_Row
                            ' A value that Compare.String judges equal to the stored one leaves
                            ' both columns untouched.
                            If (Compare.String(.VALUEDB, Value)) Then Return
                            .VALUEDB = Value
                            .VALUE = Value
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Erfassung Vielzweck 1 ID Description
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks>Erfassung Vielzweck 1 ID
                ''' Description</remarks>
                Public ReadOnly Property ERFVIELZW1ID_DESC() As String
                    Get
                        ' Description read of the VALUE column, kept in step with VALUEDB by the
                        ' ERFVIELZW1ID setter.
                        Return Me.ERFVIELZW1ID_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' One-row child accessor for ERFVIELZW2ID, separate from ERFVIELZW1ID: it uses its
                ''' own child table and its own cast type.
                ''' </summary>
                Public ReadOnly Property ERFVIELZW2ID_Row() As ERFVIELZW2IDTable.ERFVIELZW2IDRow
                    Get
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("ERFVIELZW2ID"), ERFVIELZW2IDTable)
                        Dim tmpRows = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
                        If tmpRows.Count <> 0 Then
                            Return DirectCast(tmpRows(0), ERFVIELZW2IDTable.ERFVIELZW2IDRow)
                        Else
                            ' Creating the ERFVIELZW2ID row sets only PKEY and REFPKEY. Both value
                            ' columns start as NewRow leaves them.
                            Dim tmpRow = DirectCast(tmpTable.NewRow, ERFVIELZW2IDTable.ERFVIELZW2IDRow)
                            tmpRow.PKEY = Guid.NewGuid.ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            tmpTable.AddRow(tmpRow)
                            Return tmpRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Erfassung Vielzweck 2 ID
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public Property ERFVIELZW2ID() As String
                    Get
                        ' Reading ERFVIELZW2ID can add a child row through ERFVIELZW2ID_Row.
                        Return Me.ERFVIELZW2ID_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With Me.ERFVIELZW2ID_Row
                            ' The setter writes nothing when the value is unchanged according to
                            ' Compare.String.
                            If (Compare.String(.VALUEDB, Value)) Then Return
                            .VALUEDB = Value
                            .VALUE = Value
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Erfassung Vielzweck 2 ID Description
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks>Erfassung Vielzweck 2 ID
                ''' Description</remarks>
                Public ReadOnly Property ERFVIELZW2ID_DESC() As String
                    Get
                        ' Returns VALUE of the ERFVIELZW2ID child, which matches VALUEDB after the
                        ' setter has written.
                        Return Me.ERFVIELZW2ID_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' One-row child accessor for STATUSTX. It differs from STATUSTXID, further down,
                ''' which uses its own child table.
                ''' </summary>
                Public ReadOnly Property STATUSTX_Row() As STATUSTXTable.STATUSTXRow
                    Get
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("STATUSTX"), STATUSTXTable)
                        Dim tmpRows = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
                        ' An existing STATUSTX child is returned as is, and no new key is
                        ' generated.
                        If tmpRows.Count <> 0 Then
                            Return DirectCast(tmpRows(0), STATUSTXTable.STATUSTXRow)
                        Else
                            Dim tmpRow = DirectCast(tmpTable.NewRow, STATUSTXTable.STATUSTXRow)
                            tmpRow.PKEY = Guid.NewGuid.ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            tmpTable.AddRow(tmpRow)
                            Return tmpRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Statustexte 
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public Property STATUSTX() As String
                    Get
                        ' Reading STATUSTX adds the child row on first access.
                        Return Me.STATUSTX_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With Me.STATUSTX_Row
                            ' An unchanged value returns before either column is written.
                            If (Compare.String(.VALUEDB, Value)) Then Return
                            .VALUEDB = Value
                            .VALUE = Value
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Statustexte  Description
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks>Statustexte 
                ''' Description</remarks>
                Public ReadOnly Property STATUSTX_DESC() As String
                    Get
                        ' VALUE of the STATUSTX child, written together with VALUEDB by the
                        ' setter.
                        Return Me.STATUSTX_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Vielzweckbemerkungen
                ''' </summary>
                ''' <param name="index"></param>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public ReadOnly Property VIELZWIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                    Get
                        ' Position-based accessor for the multi-row VIELZWIDBER child, with the
                        ' same padding rules as TRAPOIDBER_Row(rowIndex).
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
                        Dim tmpRows = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
                        ' rowIndex counts all of this parent's VIELZWIDBER rows in index order,
                        ' whatever their IDDB.
                        If tmpRows.Count > rowIndex Then
                            Return DirectCast(tmpRows(rowIndex), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                        ElseIf ensureRow Then
                            Dim tmpRow As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = Nothing
                            ' Example: with no VIELZWIDBER rows and rowIndex 0, a single row with
                            ' IDX 0 is created and returned. With rowIndex 3, rows with IDX 0 to 3
                            ' are created.
                            While (tmpRows.Count <= rowIndex)
                                tmpRow = CType(tmpTable.NewRow(), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                                tmpRow.PKEY = Guid.NewGuid.ToString("N")
                                tmpRow.REFPKEY = Me.PKEY
                                tmpRow.IDX = tmpRows.Count
                                tmpTable.AddRow(tmpRow)
                            End While
                            ' Returns the last padded row. The loop always runs here, because this
                            ' branch requires Count <= rowIndex.
                            Return tmpRow
                        Else
                            Return Nothing
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Vielzweckbemerkungen
                ''' </summary>
                ''' <param name="id"></param>
                ''' <param name="skipRows"></param>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public ReadOnly Property VIELZWIDBER_Row( _
                                       ByVal id As String, _
                                       Optional ByVal ensureRow As Boolean = False, _
                                       Optional ByVal skipRows As Integer = 0) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                    Get
                        ' Id-based accessor for VIELZWIDBER. skipRows selects among the rows of
                        ' this parent whose IDDB equals id.
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
                        ' The pair (PKEY, id) must match the column order of the index, REFPKEY
                        ' first and IDDB second.
                        Dim tmpRows = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn, tmpTable.IDDBColumn).Rows(PKEY, id)
                        If tmpRows.Count > skipRows Then
                            Return DirectCast(tmpRows(skipRows), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                        ElseIf ensureRow Then
                            Dim tmpRow As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = Nothing
                            ' Adds rows carrying this id until there are skipRows + 1 of them. The
                            ' loop depends on AddRow making each row visible in tmpRows.
                            While (tmpRows.Count <= skipRows)
                                tmpRow = CType(tmpTable.NewRow(), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                                tmpRow.PKEY = Guid.NewGuid.ToString("N")
                                tmpRow.REFPKEY = Me.PKEY
                                tmpRow.IDX = tmpRows.Count
                                ' Setting IDDB before AddRow places each new row in this id's
                                ' group so that Count can rise.
                                tmpRow.IDDB = id
                                tmpTable.AddRow(tmpRow)
                            End While
                            Return tmpRow
                        Else
                            Return Nothing
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Vielzweckbemerkungen
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public ReadOnly Property VIELZWIDBER_Rows() As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    Get
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
                        ' All VIELZWIDBER rows of this parent, typed through AsEnumerable, without
                        ' creating any.
                        Return tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    End Get
                End Property
                ''' <summary>
                ''' Vielzweckbemerkungen
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public ReadOnly Property VIELZWIDBER_Rows(ByVal id As String) As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    Get
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
                        ' Only the VIELZWIDBER rows of this parent whose IDDB equals id. No rows
                        ' are created.
                        Return tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn, tmpTable.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    End Get
                End Property
                ''' <summary>
                ''' Vielzweckbemerkungen
                ''' </summary>
                ''' <param name="index"></param>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public Property VIELZWId(ByVal index As Integer) As String
                    Get
                        ' Reads IDDB at a position and returns Nothing when that position has no
                        ' row.
                        Dim tmpRow = VIELZWIDBER_Row(index)
                        If (tmpRow Is Nothing) Then Return Nothing
                        Return tmpRow.IDDB
                    End Get
                    Set(ByVal value As String)
                        ' Pads up to index if needed, then sets IDDB, the value that the
                        ' VIELZWEl(id) and VIELZWIDBER_Rows(id) lookups match against.
                        VIELZWIDBER_Row(index, True).IDDB = value
                    End Set
                End Property
                ''' <summary>
                ''' Vielzweckbemerkungen
                ''' </summary>
                ''' <param name="id"></param>
                ''' <param name="skipRows"></param>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public Property VIELZWEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        ' Reads VALUEDB of the skipRows-th row with this id. ensureRow False keeps
                        ' the read from adding rows.
                        Dim tmpRow = VIELZWIDBER_Row(id, False, skipRows)
                        If (tmpRow Is Nothing) Then Return Nothing
                        Return tmpRow.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Writing creates the needed rows with IDDB = id and sets VALUEDB only,
                        ' leaving VALUE as it was.
                        VIELZWIDBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property
                ''' <summary>
                ''' Vielzweckbemerkungen
                ''' </summary>
                ''' <param name="index"></param>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public Property VIELZWEl(ByVal index As Integer) As String
                    Get
                        ' Position-based read of VALUEDB. A missing position reads as Nothing.
                        Dim tmpRow = VIELZWIDBER_Row(index)
                        If (tmpRow Is Nothing) Then Return Nothing
                        Return tmpRow.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Writing pads the child table up to index and sets VALUEDB of that row,
                        ' without assigning IDDB.
                        VIELZWIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property
                ''' <summary>
                ''' One-row child accessor for STATUSTXID, using the same lazy creation as the other
                ''' single-row children.
                ''' </summary>
                Public ReadOnly Property STATUSTXID_Row() As STATUSTXIDTable.STATUSTXIDRow
                    Get
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("STATUSTXID"), STATUSTXIDTable)
                        Dim tmpRows = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
                        ' Only the first STATUSTXID row linked to this PKEY is ever used.
                        If tmpRows.Count <> 0 Then
                            Return DirectCast(tmpRows(0), STATUSTXIDTable.STATUSTXIDRow)
                        Else
                            Dim tmpRow = DirectCast(tmpTable.NewRow, STATUSTXIDTable.STATUSTXIDRow)
                            tmpRow.PKEY = Guid.NewGuid.ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            tmpTable.AddRow(tmpRow)
                            Return tmpRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Statustexte ID 
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public Property STATUSTXID() As String
                    Get
                        ' Reading STATUSTXID adds the child row if none exists.
                        Return Me.STATUSTXID_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With Me.STATUSTXID_Row
                            ' An equal value, according to Compare.String, ends the setter without
                            ' writing.
                            If (Compare.String(.VALUEDB, Value)) Then Return
                            .VALUEDB = Value
                            .VALUE = Value
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Statustexte ID  Description
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks>Statustexte ID 
                ''' Description</remarks>
                Public ReadOnly Property STATUSTXID_DESC() As String
                    Get
                        ' Returns VALUE of the STATUSTXID child.
                        Return Me.STATUSTXID_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' One-row child accessor for LANDSL. Like the others, it builds a new child with a
                ''' GUID key when none links to this parent.
                ''' </summary>
                Public ReadOnly Property LANDSL_Row() As LANDSLTable.LANDSLRow
                    Get
                        Dim tmpTable = DirectCast(GetSafeChildTableProperties("LANDSL"), LANDSLTable)
                        ' The lookup uses this row's PKEY as it stands at call time.
                        Dim tmpRows = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
                        If tmpRows.Count <> 0 Then
                            Return DirectCast(tmpRows(0), LANDSLTable.LANDSLRow)
                        Else
                            Dim tmpRow = DirectCast(tmpTable.NewRow, LANDSLTable.LANDSLRow)
                            tmpRow.PKEY = Guid.NewGuid.ToString("N")
                            tmpRow.REFPKEY = Me.PKEY
                            tmpTable.AddRow(tmpRow)
                            Return tmpRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Ländercode
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public Property LANDSL() As String
                    Get
                        ' Reading LANDSL creates the child row on first access.
                        Return Me.LANDSL_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With Me.LANDSL_Row
                            ' Unchanged input leaves VALUEDB and VALUE as they are.
                            If (Compare.String(.VALUEDB, Value)) Then Return
                            .VALUEDB = Value
                            .VALUE = Value
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Ländercode Description
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks>Ländercode
                ''' Description</remarks>
                Public ReadOnly Property LANDSL_DESC() As String
                    Get
                        ' Returns VALUE of the LANDSL child, equal to VALUEDB after the LANDSL
                        ' setter has written.
                        Return Me.LANDSL_Row.VALUE
                    End Get
                End Property

            End Class
        End Class
        Partial Public Class AKTEEX01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Set by CreateUserColumns, which both constructors call. Shadows hides same-named members of
            ''' ModelTable, so code that holds this table as a
            ''' ModelTable reaches the base members, not these fields.
            ''' </summary>
            Public Shadows PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Each field is a typed column handle. The generic argument fixes the .NET type that
            ''' code reads and writes through it.
            ''' </summary>
            Public Shadows APNAMEColumn As ModelColumn(Of String)
            Public Shadows APTELColumn As ModelColumn(Of String)
            Public Shadows APEMAILColumn As ModelColumn(Of String)
            Public Shadows APBEMColumn As ModelColumn(Of String)
            Public Shadows TECHNOColumn As ModelColumn(Of String)
            Public Shadows DESCRIPTIONColumn As ModelColumn(Of String)
            ''' <summary>
            ''' WEIGHT and FACTOR are the only Integer columns and VALUE the only Double column in
            ''' this list. All other fields here are typed as String.
            ''' </summary>
            Public Shadows WEIGHTColumn As ModelColumn(Of Integer)
            Public Shadows FACTORColumn As ModelColumn(Of Integer)
            Public Shadows VALUEColumn As ModelColumn(Of Double)
            Public Shadows INTNRColumn As ModelColumn(Of String)
            Public Shadows FACHGColumn As ModelColumn(Of String)
            Public Shadows ABLGColumn As ModelColumn(Of String)
            Public Shadows BEMColumn As ModelColumn(Of String)
            Public Shadows LIPROColumn As ModelColumn(Of String)
            Public Shadows INHRIGHTSColumn As ModelColumn(Of String)
            Public Shadows VTRGINFColumn As ModelColumn(Of String)
            Public Shadows LIZBEMColumn As ModelColumn(Of String)
            Public Shadows FEGRUBERColumn As ModelColumn(Of String)

        End Class

    End Class
End Namespace
