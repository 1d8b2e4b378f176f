' Gives an AKTE row typed access to its child rows in the tables AKTEST08 through AKTEST23, and
' every accessor follows one pattern keyed on this row's PKEY. Each accessor fetches the named
' child table with GetSafeChildTableProperties and casts it to its generated table type. It then
' uses that table's REFPKEY column index to find the children that point back at this row. The
' _Rows properties return that whole group as a typed sequence. The _Row properties return one
' member by position and can append blank linked children until that position exists. Rows
' appended this way get a fresh PKEY, this row's PKEY as REFPKEY, and an IDX equal to the group's
' size at the moment each one is created.
Option Strict On

Imports ATUtilities
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace BaseTypes.P6.AKTE

    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class AKTETable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class AKTERow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Yields the AKTEST08 rows whose REFPKEY equals this row's PKEY, typed as the
                ''' generated AKTEST08 row class; reading it creates or changes nothing.
                ''' </summary>
                Public ReadOnly Property AKTEST08_Rows As IEnumerable(Of AKTEST08View.AKTEST08Table.AKTEST08Row)
                    Get
                        ' The table is looked up by its name string on every read. The object
                        ' returned must really be an AKTEST08Table, or CType raises
                        ' InvalidCastException.
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST08"), AKTEST08View.AKTEST08Table)

                        ' The lookup goes through the index built on REFPKEYColumn rather than
                        ' scanning the table, and selects the group filed under this row's PKEY.
                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST08View.AKTEST08Table.AKTEST08Row)()
                    End Get
                End Property
                ''' <summary>
                ''' Returns the AKTEST09 child at zero-based position rowIndex within this row's
                ''' group. With ensureRow False, a position past the end gives Nothing. With
                ''' ensureRow True the getter adds rows to the table, so reading this property can
                ''' change data.
                ''' </summary>
                Public ReadOnly Property AKTEST09_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST09View.AKTEST09Table.AKTEST09Row
                    Get
                        ' Both tbl and rows are taken once, before any append, so the loop below
                        ' adds to this same table and re-reads this same group.
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST09"), AKTEST09View.AKTEST09Table)
                        ' rows is the index's group for this PKEY. Its Count is read again after
                        ' every AddRow below, so the positional lookup and the append loop both
                        ' act on this one collection.
                        Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                        ' Existing rows win: when rowIndex is below Count, the stored child is
                        ' returned as is and ensureRow is ignored. For example, with three
                        ' children and rowIndex 2, the third child comes back and nothing is
                        ' added. A negative rowIndex also passes this test and goes straight to
                        ' the indexer.
                        If rows.Count > rowIndex Then Return CType(rows(rowIndex), AKTEST09View.AKTEST09Table.AKTEST09Row)

                        ' This branch is reached only when the group is too short. Without
                        ' ensureRow nothing is touched and the caller gets Nothing.
                        If ensureRow Then
                            Dim row As AKTEST09View.AKTEST09Table.AKTEST09Row
                            ' Do...Loop Until runs the body at least once, which suits this point:
                            ' here Count is at most rowIndex, so at least one row is missing. The
                            ' loop ends only once Count, re-read after each AddRow, exceeds
                            ' rowIndex, so it relies on the group growing as rows with this
                            ' REFPKEY are added.
                            Do
                                row = CType(tbl.NewRow, AKTEST09View.AKTEST09Table.AKTEST09Row)
                                ' A new GUID in the N format (32 hex digits, no hyphens) gives
                                ' each appended child its own key.
                                row.PKEY = Guid.NewGuid.ToString("N")
                                ' Setting REFPKEY to this row's PKEY files the new row under the
                                ' same index group. That makes Count grow, which is what ends the
                                ' loop.
                                row.REFPKEY = PKEY
                                ' IDX is taken from Count before the row is added, so each
                                ' appended row takes the next free position. Example: with two
                                ' existing children and rowIndex 4, the appended rows get IDX 2, 3
                                ' and 4, Count ends at 5, and the loop stops.
                                row.IDX = rows.Count
                                ' All key fields are set before AddRow, so the row enters the
                                ' table and the REFPKEY index already carrying its final PKEY and
                                ' REFPKEY.
                                tbl.AddRow(row)
                            Loop Until rows.Count > rowIndex

                            ' row holds the last row appended, the child whose IDX equals
                            ' rowIndex. Any rows appended earlier to fill the gap stay in the
                            ' table but are not returned.
                            Return row
                        End If

                        ' Nothing means no child exists at rowIndex and none was requested.
                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Enumerating counterpart of AKTEST09_Row. It never appends, so it shows only
                ''' children already added, including any that AKTEST09_Row created.
                ''' </summary>
                Public ReadOnly Property AKTEST09_Rows As IEnumerable(Of AKTEST09View.AKTEST09Table.AKTEST09Row)
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST09"), AKTEST09View.AKTEST09Table)

                        ' AsEnumerable(Of T) presents the indexed group as the generated AKTEST09
                        ' row type, so callers need no cast of their own.
                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST09View.AKTEST09Table.AKTEST09Row)()
                    End Get
                End Property
                ''' <summary>
                ''' Same fetch-or-append flow as AKTEST09_Row, applied to the AKTEST10 table.
                ''' Example: on a row with no AKTEST10 children, rowIndex 0 with ensureRow True adds
                ''' exactly one child, with IDX 0, and returns it.
                ''' </summary>
                Public ReadOnly Property AKTEST10_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST10View.AKTEST10Table.AKTEST10Row
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST10"), AKTEST10View.AKTEST10Table)
                        Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then Return CType(rows(rowIndex), AKTEST10View.AKTEST10Table.AKTEST10Row)

                        If ensureRow Then
                            Dim row As AKTEST10View.AKTEST10Table.AKTEST10Row
                            Do
                                row = CType(tbl.NewRow, AKTEST10View.AKTEST10Table.AKTEST10Row)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = PKEY
                                ' Because IDX counts the group before insertion, the IDX values of
                                ' appended AKTEST10 rows run from the old Count up to rowIndex
                                ' with no gaps.
                                row.IDX = rows.Count
                                tbl.AddRow(row)
                            Loop Until rows.Count > rowIndex

                            Return row
                        End If

                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Lists the AKTEST10 children of this row through the REFPKEY index; rows appended
                ''' by AKTEST10_Row appear here once added.
                ''' </summary>
                Public ReadOnly Property AKTEST10_Rows As IEnumerable(Of AKTEST10View.AKTEST10Table.AKTEST10Row)
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST10"), AKTEST10View.AKTEST10Table)

                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST10View.AKTEST10Table.AKTEST10Row)()
                    End Get
                End Property
                ''' <summary>
                ''' AKTEST11 position accessor. Example: with one existing child and rowIndex 1,
                ''' ensureRow False gives Nothing, because Count 1 is not above 1. With ensureRow
                ''' True, one row with IDX 1 is added and returned.
                ''' </summary>
                Public ReadOnly Property AKTEST11_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST11View.AKTEST11Table.AKTEST11Row
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST11"), AKTEST11View.AKTEST11Table)
                        Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then Return CType(rows(rowIndex), AKTEST11View.AKTEST11Table.AKTEST11Row)

                        If ensureRow Then
                            Dim row As AKTEST11View.AKTEST11Table.AKTEST11Row
                            Do
                                row = CType(tbl.NewRow, AKTEST11View.AKTEST11Table.AKTEST11Row)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = PKEY
                                row.IDX = rows.Count
                                ' After this AddRow, the Loop Until test sees Count 2 in the
                                ' example above, which exceeds rowIndex 1 and ends the loop after
                                ' a single pass.
                                tbl.AddRow(row)
                            Loop Until rows.Count > rowIndex

                            Return row
                        End If

                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Read-only sequence of the AKTEST11 children keyed to this PKEY.
                ''' </summary>
                Public ReadOnly Property AKTEST11_Rows As IEnumerable(Of AKTEST11View.AKTEST11Table.AKTEST11Row)
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST11"), AKTEST11View.AKTEST11Table)

                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST11View.AKTEST11Table.AKTEST11Row)()
                    End Get
                End Property
                ''' <summary>
                ''' AKTEST12 position accessor. When rowIndex already lies inside the group, no key,
                ''' IDX or table change happens.
                ''' </summary>
                Public ReadOnly Property AKTEST12_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST12View.AKTEST12Table.AKTEST12Row
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST12"), AKTEST12View.AKTEST12Table)
                        Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then Return CType(rows(rowIndex), AKTEST12View.AKTEST12Table.AKTEST12Row)

                        If ensureRow Then
                            Dim row As AKTEST12View.AKTEST12Table.AKTEST12Row
                            Do
                                row = CType(tbl.NewRow, AKTEST12View.AKTEST12Table.AKTEST12Row)
                                ' Each AKTEST12 row appended gets its own GUID, even when several
                                ' are created in one call.
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = PKEY
                                row.IDX = rows.Count
                                tbl.AddRow(row)
                            Loop Until rows.Count > rowIndex

                            Return row
                        End If

                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Enumerates this row's AKTEST12 children as the typed row class.
                ''' </summary>
                Public ReadOnly Property AKTEST12_Rows As IEnumerable(Of AKTEST12View.AKTEST12Table.AKTEST12Row)
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST12"), AKTEST12View.AKTEST12Table)

                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST12View.AKTEST12Table.AKTEST12Row)()
                    End Get
                End Property
                ''' <summary>
                ''' AKTEST13 position accessor. Example: with four children and rowIndex 6,
                ''' ensureRow True appends rows with IDX 4, 5 and 6 and returns the IDX 6 row. With
                ''' ensureRow False it returns Nothing and the group stays at four.
                ''' </summary>
                Public ReadOnly Property AKTEST13_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST13View.AKTEST13Table.AKTEST13Row
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST13"), AKTEST13View.AKTEST13Table)
                        Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then Return CType(rows(rowIndex), AKTEST13View.AKTEST13Table.AKTEST13Row)

                        If ensureRow Then
                            Dim row As AKTEST13View.AKTEST13Table.AKTEST13Row
                            Do
                                row = CType(tbl.NewRow, AKTEST13View.AKTEST13Table.AKTEST13Row)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                ' REFPKEY ties the AKTEST13 child to this row; without it, the
                                ' index group for PKEY would not grow and Count would not change.
                                row.REFPKEY = PKEY
                                row.IDX = rows.Count
                                tbl.AddRow(row)
                            Loop Until rows.Count > rowIndex

                            Return row
                        End If

                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Typed sequence of the AKTEST13 children indexed under this PKEY.
                ''' </summary>
                Public ReadOnly Property AKTEST13_Rows As IEnumerable(Of AKTEST13View.AKTEST13Table.AKTEST13Row)
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST13"), AKTEST13View.AKTEST13Table)

                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST13View.AKTEST13Table.AKTEST13Row)()
                    End Get
                End Property
                ''' <summary>
                ''' AKTEST14 position accessor: an index hit is returned, otherwise rows are
                ''' appended when asked, otherwise the result is Nothing.
                ''' </summary>
                Public ReadOnly Property AKTEST14_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST14View.AKTEST14Table.AKTEST14Row
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST14"), AKTEST14View.AKTEST14Table)
                        Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then Return CType(rows(rowIndex), AKTEST14View.AKTEST14Table.AKTEST14Row)

                        If ensureRow Then
                            Dim row As AKTEST14View.AKTEST14Table.AKTEST14Row
                            Do
                                row = CType(tbl.NewRow, AKTEST14View.AKTEST14Table.AKTEST14Row)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = PKEY
                                ' Count before AddRow supplies the AKTEST14 child's IDX. Because
                                ' Count grows on AddRow, reading it afterwards would shift each
                                ' appended IDX up by one.
                                row.IDX = rows.Count
                                tbl.AddRow(row)
                            Loop Until rows.Count > rowIndex

                            Return row
                        End If

                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Lists the AKTEST14 children keyed to this row; no rows are created.
                ''' </summary>
                Public ReadOnly Property AKTEST14_Rows As IEnumerable(Of AKTEST14View.AKTEST14Table.AKTEST14Row)
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST14"), AKTEST14View.AKTEST14Table)

                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST14View.AKTEST14Table.AKTEST14Row)()
                    End Get
                End Property
                ''' <summary>
                ''' AKTEST15 position accessor. A rowIndex equal to Count is the smallest gap and
                ''' leads to exactly one appended row.
                ''' </summary>
                Public ReadOnly Property AKTEST15_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST15View.AKTEST15Table.AKTEST15Row
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST15"), AKTEST15View.AKTEST15Table)
                        Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then Return CType(rows(rowIndex), AKTEST15View.AKTEST15Table.AKTEST15Row)

                        If ensureRow Then
                            Dim row As AKTEST15View.AKTEST15Table.AKTEST15Row
                            Do
                                row = CType(tbl.NewRow, AKTEST15View.AKTEST15Table.AKTEST15Row)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = PKEY
                                row.IDX = rows.Count
                                ' AddRow places the filled AKTEST15 row in the table, after which
                                ' the loop test reads the new Count.
                                tbl.AddRow(row)
                            Loop Until rows.Count > rowIndex

                            Return row
                        End If

                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Typed enumeration of the AKTEST15 children under this PKEY.
                ''' </summary>
                Public ReadOnly Property AKTEST15_Rows As IEnumerable(Of AKTEST15View.AKTEST15Table.AKTEST15Row)
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST15"), AKTEST15View.AKTEST15Table)

                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST15View.AKTEST15Table.AKTEST15Row)()
                    End Get
                End Property
                ''' <summary>
                ''' AKTEST16 position accessor. Example: with no children and rowIndex 2, ensureRow
                ''' True appends rows with IDX 0, 1 and 2 and returns the third.
                ''' </summary>
                Public ReadOnly Property AKTEST16_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST16View.AKTEST16Table.AKTEST16Row
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST16"), AKTEST16View.AKTEST16Table)
                        Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then Return CType(rows(rowIndex), AKTEST16View.AKTEST16Table.AKTEST16Row)

                        If ensureRow Then
                            Dim row As AKTEST16View.AKTEST16Table.AKTEST16Row
                            Do
                                row = CType(tbl.NewRow, AKTEST16View.AKTEST16Table.AKTEST16Row)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = PKEY
                                row.IDX = rows.Count
                                tbl.AddRow(row)
                            Loop Until rows.Count > rowIndex

                            ' Only the row at rowIndex is handed back; the AKTEST16 rows created
                            ' before it can be reached through AKTEST16_Rows.
                            Return row
                        End If

                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Enumerates the AKTEST16 children of this row through the REFPKEY index.
                ''' </summary>
                Public ReadOnly Property AKTEST16_Rows As IEnumerable(Of AKTEST16View.AKTEST16Table.AKTEST16Row)
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST16"), AKTEST16View.AKTEST16Table)

                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST16View.AKTEST16Table.AKTEST16Row)()
                    End Get
                End Property
                ''' <summary>
                ''' AKTEST17 position accessor. Passing ensureRow True on a read that only needs an
                ''' existing row has no extra effect when the row is already there.
                ''' </summary>
                Public ReadOnly Property AKTEST17_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST17View.AKTEST17Table.AKTEST17Row
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST17"), AKTEST17View.AKTEST17Table)
                        Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then Return CType(rows(rowIndex), AKTEST17View.AKTEST17Table.AKTEST17Row)

                        If ensureRow Then
                            Dim row As AKTEST17View.AKTEST17Table.AKTEST17Row
                            Do
                                row = CType(tbl.NewRow, AKTEST17View.AKTEST17Table.AKTEST17Row)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = PKEY
                                ' Even when the AKTEST17 group starts empty, the first appended
                                ' row takes IDX 0, because Count is 0 at that point.
                                row.IDX = rows.Count
                                tbl.AddRow(row)
                            Loop Until rows.Count > rowIndex

                            Return row
                        End If

                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Typed sequence of the AKTEST17 children for this PKEY.
                ''' </summary>
                Public ReadOnly Property AKTEST17_Rows As IEnumerable(Of AKTEST17View.AKTEST17Table.AKTEST17Row)
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST17"), AKTEST17View.AKTEST17Table)

                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST17View.AKTEST17Table.AKTEST17Row)()
                    End Get
                End Property
                ''' <summary>
                ''' AKTEST18 position accessor. With ensureRow left at its default of False, this
                ''' property never writes to the table.
                ''' </summary>
                Public ReadOnly Property AKTEST18_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST18View.AKTEST18Table.AKTEST18Row
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST18"), AKTEST18View.AKTEST18Table)
                        Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then Return CType(rows(rowIndex), AKTEST18View.AKTEST18Table.AKTEST18Row)

                        If ensureRow Then
                            Dim row As AKTEST18View.AKTEST18Table.AKTEST18Row
                            Do
                                row = CType(tbl.NewRow, AKTEST18View.AKTEST18Table.AKTEST18Row)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                ' Each new AKTEST18 row points back to this row through REFPKEY,
                                ' so it falls into the group that the loop condition measures.
                                row.REFPKEY = PKEY
                                row.IDX = rows.Count
                                tbl.AddRow(row)
                            Loop Until rows.Count > rowIndex

                            Return row
                        End If

                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Lists the AKTEST18 children whose REFPKEY matches this row.
                ''' </summary>
                Public ReadOnly Property AKTEST18_Rows As IEnumerable(Of AKTEST18View.AKTEST18Table.AKTEST18Row)
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST18"), AKTEST18View.AKTEST18Table)

                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST18View.AKTEST18Table.AKTEST18Row)()
                    End Get
                End Property
                ''' <summary>
                ''' AKTEST19 position accessor. Example: with five children and rowIndex 3, the
                ''' fourth existing child is returned whatever ensureRow is.
                ''' </summary>
                Public ReadOnly Property AKTEST19_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST19View.AKTEST19Table.AKTEST19Row
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST19"), AKTEST19View.AKTEST19Table)
                        Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then Return CType(rows(rowIndex), AKTEST19View.AKTEST19Table.AKTEST19Row)

                        If ensureRow Then
                            Dim row As AKTEST19View.AKTEST19Table.AKTEST19Row
                            Do
                                row = CType(tbl.NewRow, AKTEST19View.AKTEST19Table.AKTEST19Row)
                                ' The AKTEST19 row's own PKEY comes from a new GUID and never
                                ' reuses the parent's key.
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = PKEY
                                row.IDX = rows.Count
                                tbl.AddRow(row)
                            Loop Until rows.Count > rowIndex

                            Return row
                        End If

                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Typed enumeration of the AKTEST19 children under this PKEY.
                ''' </summary>
                Public ReadOnly Property AKTEST19_Rows As IEnumerable(Of AKTEST19View.AKTEST19Table.AKTEST19Row)
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST19"), AKTEST19View.AKTEST19Table)

                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST19View.AKTEST19Table.AKTEST19Row)()
                    End Get
                End Property
                ''' <summary>
                ''' AKTEST20 position accessor. Example: with two children and rowIndex 2, ensureRow
                ''' True appends a single row with IDX 2, Count becomes 3, and that row is returned.
                ''' </summary>
                Public ReadOnly Property AKTEST20_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST20View.AKTEST20Table.AKTEST20Row
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST20"), AKTEST20View.AKTEST20Table)
                        Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then Return CType(rows(rowIndex), AKTEST20View.AKTEST20Table.AKTEST20Row)

                        If ensureRow Then
                            Dim row As AKTEST20View.AKTEST20Table.AKTEST20Row
                            Do
                                row = CType(tbl.NewRow, AKTEST20View.AKTEST20Table.AKTEST20Row)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = PKEY
                                row.IDX = rows.Count
                                ' After this AddRow the AKTEST20 group holds the new row, so the
                                ' following Count check can end the loop.
                                tbl.AddRow(row)
                            Loop Until rows.Count > rowIndex

                            Return row
                        End If

                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Enumerates this row's AKTEST20 children without creating any.
                ''' </summary>
                Public ReadOnly Property AKTEST20_Rows As IEnumerable(Of AKTEST20View.AKTEST20Table.AKTEST20Row)
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST20"), AKTEST20View.AKTEST20Table)

                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST20View.AKTEST20Table.AKTEST20Row)()
                    End Get
                End Property
                ''' <summary>
                ''' AKTEST21 position accessor. Callers that must not alter data should leave
                ''' ensureRow False and handle a Nothing result.
                ''' </summary>
                Public ReadOnly Property AKTEST21_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST21View.AKTEST21Table.AKTEST21Row
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST21"), AKTEST21View.AKTEST21Table)
                        Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then Return CType(rows(rowIndex), AKTEST21View.AKTEST21Table.AKTEST21Row)

                        If ensureRow Then
                            Dim row As AKTEST21View.AKTEST21Table.AKTEST21Row
                            Do
                                row = CType(tbl.NewRow, AKTEST21View.AKTEST21Table.AKTEST21Row)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = PKEY
                                ' The AKTEST21 IDX continues from the existing group size, so
                                ' appended rows extend the group rather than renumbering it.
                                row.IDX = rows.Count
                                tbl.AddRow(row)
                            Loop Until rows.Count > rowIndex

                            Return row
                        End If

                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Typed sequence of the AKTEST21 children keyed to this row.
                ''' </summary>
                Public ReadOnly Property AKTEST21_Rows As IEnumerable(Of AKTEST21View.AKTEST21Table.AKTEST21Row)
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST21"), AKTEST21View.AKTEST21Table)

                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST21View.AKTEST21Table.AKTEST21Row)()
                    End Get
                End Property
                ''' <summary>
                ''' AKTEST22 position accessor. Example: with one child and rowIndex 3, ensureRow
                ''' True appends rows with IDX 1, 2 and 3 and returns the IDX 3 row.
                ''' </summary>
                Public ReadOnly Property AKTEST22_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST22View.AKTEST22Table.AKTEST22Row
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST22"), AKTEST22View.AKTEST22Table)
                        Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then Return CType(rows(rowIndex), AKTEST22View.AKTEST22Table.AKTEST22Row)

                        If ensureRow Then
                            Dim row As AKTEST22View.AKTEST22Table.AKTEST22Row
                            Do
                                row = CType(tbl.NewRow, AKTEST22View.AKTEST22Table.AKTEST22Row)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = PKEY
                                row.IDX = rows.Count
                                ' All three link fields of the AKTEST22 row are set before this
                                ' call, so the row is indexed under this PKEY as it is added.
                                tbl.AddRow(row)
                            Loop Until rows.Count > rowIndex

                            Return row
                        End If

                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Lists the AKTEST22 children through the REFPKEY index.
                ''' </summary>
                Public ReadOnly Property AKTEST22_Rows As IEnumerable(Of AKTEST22View.AKTEST22Table.AKTEST22Row)
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST22"), AKTEST22View.AKTEST22Table)

                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST22View.AKTEST22Table.AKTEST22Row)()
                    End Get
                End Property
                ''' <summary>
                ''' AKTEST23 position accessor. An existing child is returned first, blanks are
                ''' appended only with ensureRow True, and otherwise the result is Nothing.
                ''' </summary>
                Public ReadOnly Property AKTEST23_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST23View.AKTEST23Table.AKTEST23Row
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST23"), AKTEST23View.AKTEST23Table)
                        Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)

                        If rows.Count > rowIndex Then Return CType(rows(rowIndex), AKTEST23View.AKTEST23Table.AKTEST23Row)

                        If ensureRow Then
                            Dim row As AKTEST23View.AKTEST23Table.AKTEST23Row
                            Do
                                row = CType(tbl.NewRow, AKTEST23View.AKTEST23Table.AKTEST23Row)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = PKEY
                                row.IDX = rows.Count
                                tbl.AddRow(row)
                            Loop Until rows.Count > rowIndex

                            ' The returned AKTEST23 row is the one just created with IDX equal to
                            ' rowIndex.
                            Return row
                        End If

                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Typed sequence of the AKTEST23 children whose REFPKEY equals this row's PKEY.
                ''' </summary>
                Public ReadOnly Property AKTEST23_Rows As IEnumerable(Of AKTEST23View.AKTEST23Table.AKTEST23Row)
                    Get
                        Dim tbl = CType(GetSafeChildTableProperties("AKTEST23"), AKTEST23View.AKTEST23Table)

                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST23View.AKTEST23Table.AKTEST23Row)()
                    End Get
                End Property

            End Class

        End Class

    End Class

End Namespace
