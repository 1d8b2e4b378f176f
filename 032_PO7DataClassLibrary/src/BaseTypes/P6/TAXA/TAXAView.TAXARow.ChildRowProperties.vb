' Gives each TAXA row typed, per-column access to its child rows, both through BV_BTRCODEIDBER_Row
' and through the BV_REAKTIONDTIDBER, FEGRU and FLLIDBER child tables, where a child belongs to
' this row when its REFPKEY equals this row's PKEY. A child is found either by its position among
' all of this row's children, or by an IDDB value plus a count of matching rows to skip. Both
' routes go through the child table's IndexContainer. Each row lookup takes an ensureRow flag: the
' getters pass False and yield Nothing for a missing child, and the setters pass True. For the
' shown tables, True appends any missing children before the value is written. The column
' properties only route through these lookups and read or write one field of the row found.
Imports PO7DataClassLibrary.BaseTypes.P6
Imports BaseUtils
Imports ObroFen.Data.Layout
Imports ObroFen.Data
Imports PO7DataCoreLayer


Namespace BaseTypes.P6.TAXA

Partial Public Class TAXAView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class TAXATable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class TAXARow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Reads the IDDB of the child at position index, asking for the row with False so that
            ''' a missing row gives Nothing rather than an exception. The setter asks with True and
            ''' writes IDDB straight onto whatever row comes back.
            ''' </summary>
            Public Property BTRCODEId(ByVal index As Integer) As String
                Get
                    Dim row = Me.BV_BTRCODEIDBER_Row(index, False)
                    Return row?.IDDB
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(index, True).IDDB = value
                End Set
            End Property
            ''' <summary>
            ''' The child is looked up by its IDDB value. skipRows chooses among several children
            ''' that share that id, with 0 meaning the first. The getter passes False and maps a
            ''' missing row to Nothing. The setter passes True and assigns directly to the returned
            ''' row, so even assigning Nothing goes through the lookup that may create a row.
            ''' </summary>
            Public Property BTRCODEEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(id, False, skipRows)
                    Return If(Row Is Nothing, Nothing, Row.BTRCODE)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(id, True, skipRows).BTRCODE = value
                End Set
            End Property
            ''' <summary>
            ''' Same as the id overload, but the child is chosen by position among this row's
            ''' children and the id is ignored. Reading does not ask for a new row.
            ''' </summary>
            Public Property BTRCODEEl(ByVal index As Integer) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(index, False)
                    Return If(Row Is Nothing, Nothing, Row.BTRCODE)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(index, True).BTRCODE = value
                End Set
            End Property
            ''' <summary>
            ''' Each pair from ABRCODEEl through WKURSVONEUROEl repeats the BTRCODEEl pair for one
            ''' more column of the same child row. Adding a column means copying a pair and changing
            ''' the field name in all four places.
            ''' </summary>
            Public Property ABRCODEEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(id, False, skipRows)
                    Return If(Row Is Nothing, Nothing, Row.ABRCODE)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(id, True, skipRows).ABRCODE = value
                End Set
            End Property
            Public Property ABRCODEEl(ByVal index As Integer) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(index, False)
                    Return If(Row Is Nothing, Nothing, Row.ABRCODE)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(index, True).ABRCODE = value
                End Set
            End Property
            ''' <summary>
            ''' The value is passed through as a String with no parsing or formatting here, so any
            ''' number format is whatever the caller stores.
            ''' </summary>
            Public Property FAKTOREl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(id, False, skipRows)
                    Return If(Row Is Nothing, Nothing, Row.FAKTOR)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(id, True, skipRows).FAKTOR = value
                End Set
            End Property
            Public Property FAKTOREl(ByVal index As Integer) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(index, False)
                    Return If(Row Is Nothing, Nothing, Row.FAKTOR)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(index, True).FAKTOR = value
                End Set
            End Property
            Public Property FREMDWBTREl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(id, False, skipRows)
                    Return If(Row Is Nothing, Nothing, Row.FREMDWBTR)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(id, True, skipRows).FREMDWBTR = value
                End Set
            End Property
            Public Property FREMDWBTREl(ByVal index As Integer) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(index, False)
                    Return If(Row Is Nothing, Nothing, Row.FREMDWBTR)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(index, True).FREMDWBTR = value
                End Set
            End Property
            Public Property FREMDWSLEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(id, False, skipRows)
                    Return If(Row Is Nothing, Nothing, Row.FREMDWSL)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(id, True, skipRows).FREMDWSL = value
                End Set
            End Property
            Public Property FREMDWSLEl(ByVal index As Integer) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(index, False)
                    Return If(Row Is Nothing, Nothing, Row.FREMDWSL)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(index, True).FREMDWSL = value
                End Set
            End Property
            Public Property IDCODEEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(id, False, skipRows)
                    Return If(Row Is Nothing, Nothing, Row.IDCODE)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(id, True, skipRows).IDCODE = value
                End Set
            End Property
            Public Property IDCODEEl(ByVal index As Integer) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(index, False)
                    Return If(Row Is Nothing, Nothing, Row.IDCODE)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(index, True).IDCODE = value
                End Set
            End Property
            Public Property RGWBTREl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(id, False, skipRows)
                    Return If(Row Is Nothing, Nothing, Row.RGWBTR)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(id, True, skipRows).RGWBTR = value
                End Set
            End Property
            Public Property RGWBTREl(ByVal index As Integer) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(index, False)
                    Return If(Row Is Nothing, Nothing, Row.RGWBTR)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(index, True).RGWBTR = value
                End Set
            End Property
            Public Property UIDBEAEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(id, False, skipRows)
                    Return If(Row Is Nothing, Nothing, Row.UIDBEA)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(id, True, skipRows).UIDBEA = value
                End Set
            End Property
            Public Property UIDBEAEl(ByVal index As Integer) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(index, False)
                    Return If(Row Is Nothing, Nothing, Row.UIDBEA)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(index, True).UIDBEA = value
                End Set
            End Property
            ''' <summary>
            ''' The NACHEURO and VONEURO pairs, and the WFAKTOR and WKURS pairs, are separate
            ''' fields. Writing one of them here does not touch any of the others.
            ''' </summary>
            Public Property WFAKTORNACHEUROEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(id, False, skipRows)
                    Return If(Row Is Nothing, Nothing, Row.WFAKTORNACHEURO)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(id, True, skipRows).WFAKTORNACHEURO = value
                End Set
            End Property
            Public Property WFAKTORNACHEUROEl(ByVal index As Integer) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(index, False)
                    Return If(Row Is Nothing, Nothing, Row.WFAKTORNACHEURO)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(index, True).WFAKTORNACHEURO = value
                End Set
            End Property
            Public Property WFAKTORVONEUROEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(id, False, skipRows)
                    Return If(Row Is Nothing, Nothing, Row.WFAKTORVONEURO)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(id, True, skipRows).WFAKTORVONEURO = value
                End Set
            End Property
            Public Property WFAKTORVONEUROEl(ByVal index As Integer) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(index, False)
                    Return If(Row Is Nothing, Nothing, Row.WFAKTORVONEURO)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(index, True).WFAKTORVONEURO = value
                End Set
            End Property
            Public Property WKURSNACHEUROEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(id, False, skipRows)
                    Return If(Row Is Nothing, Nothing, Row.WKURSNACHEURO)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(id, True, skipRows).WKURSNACHEURO = value
                End Set
            End Property
            Public Property WKURSNACHEUROEl(ByVal index As Integer) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(index, False)
                    Return If(Row Is Nothing, Nothing, Row.WKURSNACHEURO)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(index, True).WKURSNACHEURO = value
                End Set
            End Property
            Public Property WKURSVONEUROEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(id, False, skipRows)
                    Return If(Row Is Nothing, Nothing, Row.WKURSVONEURO)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(id, True, skipRows).WKURSVONEURO = value
                End Set
            End Property
            Public Property WKURSVONEUROEl(ByVal index As Integer) As String
                Get
                    Dim Row = Me.BV_BTRCODEIDBER_Row(index, False)
                    Return If(Row Is Nothing, Nothing, Row.WKURSVONEURO)
                End Get
                Set(ByVal value As String)
                    Me.BV_BTRCODEIDBER_Row(index, True).WKURSVONEURO = value
                End Set
            End Property
            ''' <summary>
            ''' Returns this row's child at position rowIndex among the children whose REFPKEY
            ''' equals PKEY, found through the single-column REFPKEY index. If there are too few
            ''' children and ensureRow is True, it appends blank children until that position exists
            ''' and returns the last one appended. Otherwise it returns Nothing.
            ''' </summary>
            Public ReadOnly Property BV_REAKTIONDTIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow
                Get
                    ' The table name string and the cast target must name the same child table. If
                    ' they differ, the cast fails before any lookup happens.
                    Dim ct = CType(GetSafeChildTableProperties("BV_REAKTIONDTIDBER"), BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable)
                    ' rows holds every child of this row, in the index's order. The padding loop
                    ' below relies on rows.Count growing as ct.AddRow adds children; if it did not
                    ' grow, the loop would not end.
                    Dim rows = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY)
                    ' Example: three children and rowIndex 2 returns the existing third child.
                    ' With rowIndex 3, this branch is not taken.
                    If rows.Count > rowIndex Then
                        Return CType(rows(rowIndex), BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow)
                    Else
                        ' With ensureRow False, a position past the end gives Nothing, so the
                        ' getters never change the table.
                        If ensureRow Then
                            Dim row As BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow
                            ' Example: two children and rowIndex 4. The loop appends rows with IDX
                            ' 2, 3 and 4, stops when Count reaches 5, and returns the IDX 4 row.
                            ' Do...Loop While always runs its body once, which fits because this
                            ' branch is only reached when Count is at most rowIndex.
                            Do
                                row = CType(ct.NewRow(), BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow)
                                ' Each new child gets a fresh GUID in format N, which is 32 hex
                                ' digits with no hyphens, as its own PKEY.
                                row.PKEY = Guid.NewGuid.ToString("N")
                                ' Setting REFPKEY to this row's PKEY is what makes the new child
                                ' count in rows at the next loop check.
                                row.REFPKEY = Me.PKEY
                                ' IDX is taken from Count before AddRow, so it equals the position
                                ' the new row takes among this row's children.
                                row.IDX = rows.Count
                                ct.AddRow(row)
                            Loop While rows.Count <= rowIndex
                            Return row
                        Else
                            Return Nothing
                        End If
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Uses the same padding scheme over the composite (REFPKEY, IDDB) index, so only this
            ''' row's children with IDDB equal to id count, and skipRows is a position within that
            ''' subset. New rows get IDDB = id so that they join the subset.
            ''' </summary>
            Public ReadOnly Property BV_REAKTIONDTIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow
                Get
                    Dim ct = CType(GetSafeChildTableProperties("BV_REAKTIONDTIDBER"), BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable)
                    Dim rows = ct.IndexContainer.GetIndex(ct.REFPKEYColumn, ct.IDDBColumn).Rows(PKEY, id)
                    If rows.Count > skipRows Then
                        Return CType(rows(skipRows), BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow)
                    Else
                        If ensureRow Then
                            Dim row As BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow
                            Do
                                row = CType(ct.NewRow(), BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                ' Here Count covers only children with this id, so IDX is numbered
                                ' within the id. Example: an id with no children and skipRows 1
                                ' creates rows with IDX 0 and IDX 1 and returns the second.
                                row.IDX = rows.Count
                                row.IDDB = id
                                ct.AddRow(row)
                            Loop While rows.Count <= skipRows
                            Return row
                        Else
                            Return Nothing
                        End If
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Returns all children of this row, typed through AsEnumerable. Nothing is created,
            ''' and an empty sequence means the row has no children in this table.
            ''' </summary>
            Public ReadOnly Property BV_REAKTIONDTIDBER_Rows() As IEnumerable(Of BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow)
                Get
                    Dim ct = CType(GetSafeChildTableProperties("BV_REAKTIONDTIDBER"), BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable)
                    Return ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow)()
                End Get
            End Property
            ''' <summary>
            ''' Returns only this row's children whose IDDB equals id, in index order. The skipRows
            ''' argument of the single-row lookup counts into this same sequence.
            ''' </summary>
            Public ReadOnly Property BV_REAKTIONDTIDBER_Rows(ByVal id As String) As IEnumerable(Of BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow)
                Get
                    Dim ct = CType(GetSafeChildTableProperties("BV_REAKTIONDTIDBER"), BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable)
                    Return ct.IndexContainer.GetIndex(ct.REFPKEYColumn, ct.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow)()
                End Get
            End Property
            ''' <summary>
            ''' The getter passes only the index, so ensureRow keeps its default of False. The
            ''' setter may first append blank children up to index, then replaces the IDDB of the
            ''' row at that position.
            ''' </summary>
            Public Property REAKTIONDTId(ByVal index As Integer) As String
                Get
                    Dim Row = Me.BV_REAKTIONDTIDBER_Row(index)
                    Return Row?.IDDB
                End Get
                Set(ByVal value As String)
                    Me.BV_REAKTIONDTIDBER_Row(index, True).IDDB = value
                End Set
            End Property
            Public Property REAKTIONDTEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    ' The blank argument leaves ensureRow at False, so reading never creates a
                    ' row, even when id has no match.
                    Dim Row = Me.BV_REAKTIONDTIDBER_Row(id, , skipRows)
                    Return If(Row Is Nothing, Nothing, Row.REAKTIONDT)
                End Get
                Set(ByVal value As String)
                    ' If fewer than skipRows + 1 children carry this id, they are created with
                    ' IDDB already set to id before REAKTIONDT is written.
                    Me.BV_REAKTIONDTIDBER_Row(id, True, skipRows).REAKTIONDT = value
                End Set
            End Property
            ''' <summary>
            ''' Finds the row by position only, so the row read may carry any IDDB.
            ''' </summary>
            Public Property REAKTIONDTEl(ByVal index As Integer) As String
                Get
                    Dim Row = Me.BV_REAKTIONDTIDBER_Row(index)
                    Return If(Row Is Nothing, Nothing, Row.REAKTIONDT)
                End Get
                Set(ByVal value As String)
                    Me.BV_REAKTIONDTIDBER_Row(index, True).REAKTIONDT = value
                End Set
            End Property
            ''' <summary>
            ''' Follows the REAKTIONDTEl pair for the REAKTIONUID field of the same child rows. The
            ''' getters never create rows and the setters may.
            ''' </summary>
            Public Property REAKTIONUIDEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim Row = Me.BV_REAKTIONDTIDBER_Row(id, , skipRows)
                    Return If(Row Is Nothing, Nothing, Row.REAKTIONUID)
                End Get
                Set(ByVal value As String)
                    Me.BV_REAKTIONDTIDBER_Row(id, True, skipRows).REAKTIONUID = value
                End Set
            End Property
            Public Property REAKTIONUIDEl(ByVal index As Integer) As String
                Get
                    Dim Row = Me.BV_REAKTIONDTIDBER_Row(index)
                    Return If(Row Is Nothing, Nothing, Row.REAKTIONUID)
                End Get
                Set(ByVal value As String)
                    Me.BV_REAKTIONDTIDBER_Row(index, True).REAKTIONUID = value
                End Set
            End Property
            ''' <summary>
            ''' FEGRU children can be reached only by position or all together. There is no by-id
            ''' lookup, and the rows created here get no IDDB.
            ''' </summary>
            Public ReadOnly Property FEGRU_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
                Get
                    Dim ct = CType(GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                    Dim rows = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY)
                    ' rows.Count above rowIndex means the position already exists, and that row is
                    ' returned unchanged whatever ensureRow says.
                    If rows.Count > rowIndex Then
                        Return CType(rows(rowIndex), FEGRUView.FEGRUTable.FEGRURow)
                    Else
                        If ensureRow Then
                            Dim row As FEGRUView.FEGRUTable.FEGRURow
                            Do
                                row = CType(ct.NewRow(), FEGRUView.FEGRUTable.FEGRURow)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                ' As in the other tables, IDX records the position the new row
                                ' takes among this row's children.
                                row.IDX = rows.Count
                                ct.AddRow(row)
                            Loop While rows.Count <= rowIndex
                            Return row
                        Else
                            Return Nothing
                        End If
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Returns every FEGRU child of this row, found through the REFPKEY index, without
            ''' creating anything.
            ''' </summary>
            Public ReadOnly Property FEGRU_Rows() As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                Get
                    Dim ct = CType(GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                    Return ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)()
                End Get
            End Property
            ''' <summary>
            ''' Looks up an FLLIDBER child by position, padding with blank rows up to rowIndex when
            ''' ensureRow is True.
            ''' </summary>
            Public ReadOnly Property FLLIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FLLIDBERView.FLLIDBERTable.FLLIDBERRow
                Get
                    Dim ct = CType(GetSafeChildTableProperties("FLLIDBER"), FLLIDBERView.FLLIDBERTable)
                    Dim rows = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY)
                    If rows.Count > rowIndex Then
                        Return CType(rows(rowIndex), FLLIDBERView.FLLIDBERTable.FLLIDBERRow)
                    Else
                        If ensureRow Then
                            Dim row As FLLIDBERView.FLLIDBERTable.FLLIDBERRow
                            Do
                                row = CType(ct.NewRow(), FLLIDBERView.FLLIDBERTable.FLLIDBERRow)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                row.IDX = rows.Count
                                ct.AddRow(row)
                            Loop While rows.Count <= rowIndex
                            Return row
                        Else
                            Return Nothing
                        End If
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Looks up an FLLIDBER child by IDDB value plus skipRows, over the composite index.
            ''' Rows created here carry IDDB = id, and their IDX is numbered within that id.
            ''' </summary>
            Public ReadOnly Property FLLIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As FLLIDBERView.FLLIDBERTable.FLLIDBERRow
                Get
                    Dim ct = CType(GetSafeChildTableProperties("FLLIDBER"), FLLIDBERView.FLLIDBERTable)
                    Dim rows = ct.IndexContainer.GetIndex(ct.REFPKEYColumn, ct.IDDBColumn).Rows(PKEY, id)
                    If rows.Count > skipRows Then
                        Return CType(rows(skipRows), FLLIDBERView.FLLIDBERTable.FLLIDBERRow)
                    Else
                        If ensureRow Then
                            Dim row As FLLIDBERView.FLLIDBERTable.FLLIDBERRow
                            Do
                                row = CType(ct.NewRow(), FLLIDBERView.FLLIDBERTable.FLLIDBERRow)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                row.IDX = rows.Count
                                row.IDDB = id
                                ct.AddRow(row)
                            Loop While rows.Count <= skipRows
                            Return row
                        Else
                            Return Nothing
                        End If
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Returns all FLLIDBER children of this row, whatever their IDDB.
            ''' </summary>
            Public ReadOnly Property FLLIDBER_Rows() As IEnumerable(Of FLLIDBERView.FLLIDBERTable.FLLIDBERRow)
                Get
                    Dim ct = CType(GetSafeChildTableProperties("FLLIDBER"), FLLIDBERView.FLLIDBERTable)
                    Return ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of FLLIDBERView.FLLIDBERTable.FLLIDBERRow)()
                End Get
            End Property
            ''' <summary>
            ''' Returns only the FLLIDBER children of this row with the given IDDB. This is the
            ''' sequence that skipRows counts into.
            ''' </summary>
            Public ReadOnly Property FLLIDBER_Rows(ByVal id As String) As IEnumerable(Of FLLIDBERView.FLLIDBERTable.FLLIDBERRow)
                Get
                    Dim ct = CType(GetSafeChildTableProperties("FLLIDBER"), FLLIDBERView.FLLIDBERTable)
                    Return ct.IndexContainer.GetIndex(ct.REFPKEYColumn, ct.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of FLLIDBERView.FLLIDBERTable.FLLIDBERRow)()
                End Get
            End Property

        End Class

    End Class

End Class


End Namespace
