' Extends the AKTE row with accessors that reach into child tables whose rows point back to it
' through REFPKEY equal to this row's PKEY. Each lookup goes through the child table's index on
' its REFPKEY column. Three child tables hold ordered lists: an indexed _Row accessor fetches or
' appends rows, _Rows enumerates them, and an El property reads or writes VALUEDB at a position.
' The other child tables hold one row per AKTE row, which the _Row accessor creates on first
' access, so even reading a string property can add a child row. The string setters write only on
' a change, copy the text into both VALUEDB and VALUE, and some also blank VALUE1 to VALUE3; the
' _DESC properties read VALUE back.
Imports System.Data.OleDb
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Xsd
Imports ObroFen.Lists


Namespace BaseTypes.P6.AKTE

    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class AKTETable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class AKTERow
                Inherits ObroFen.Data.ModelRow

#Region "ADRESSENSetOwnerSubSetOfADRESSEN"

                ''' <summary>
                ''' Returns the child row at zero-based position rowIndex among the ZUOBER rows that
                ''' reference this row, in the order the REFPKEY index yields them. With ensureRow
                ''' False, a missing position gives Nothing. With ensureRow True, the list is padded
                ''' with new rows until the position exists. Example: two rows exist and rowIndex is
                ''' 4, so rows with IDX 2, 3 and 4 are appended and the IDX 4 row is returned.
                ''' </summary>
                Public ReadOnly Property ZUOBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ZUOBERView.ZUOBERTable.ZUOBERRow
                    Get
                        ' The child table is resolved by name on every access; this accessor keeps
                        ' no reference to it between calls.
                        Dim childTable As ZUOBERView.ZUOBERTable = GetSafeChildTableProperties("ZUOBER")
                        ' Collects every child row whose REFPKEY equals this row's PKEY, taken
                        ' from the table's index on REFPKEYColumn instead of scanning the table.
                        Dim rows As ModelRowCollection =
                            childTable.IndexContainer.GetIndex(
                                childTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)

                        ' A count above rowIndex means the position already exists; with three
                        ' rows, positions 0 to 2 are served here without creating anything.
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), ZUOBERView.ZUOBERTable.ZUOBERRow)
                        ElseIf ensureRow Then
                            ' Padding branch: new rows are appended one at a time until the
                            ' collection holds rowIndex plus one entries.
                            Dim childRow As ZUOBERView.ZUOBERTable.ZUOBERRow
                            Do
                                ' NewRow only builds the row; it joins the child table, and with
                                ' it this row's index entry, once AddRow runs below.
                                childRow = DirectCast(childTable.NewRow, ZUOBERView.ZUOBERTable.ZUOBERRow)
                                ' Each child gets its own key: a new GUID formatted with "N",
                                ' which gives 32 hex digits without hyphens or braces.
                                childRow.PKEY = Guid.NewGuid().ToString("N")
                                ' REFPKEY is set before AddRow, so the row is added already linked
                                ' to this row's PKEY, the key the index lookup above uses.
                                childRow.REFPKEY = PKEY
                                ' IDX is read from the count before AddRow, so it equals the
                                ' position the row will take: after two existing rows the first
                                ' padded row gets IDX 2.
                                childRow.IDX = rows.Count
                                ' The loop condition rereads rows.Count after this call, so it
                                ' ends only as the added rows show up in the collection fetched
                                ' above.
                                childTable.AddRow(childRow)
                            Loop While rows.Count <= rowIndex
                            ' Only the last appended row is returned. The padding rows in between
                            ' keep whatever NewRow gave them, apart from PKEY, REFPKEY and IDX.
                            Return childRow
                        Else
                            ' Read path for a position past the end of the list: no row is created
                            ' and the caller must handle Nothing.
                            Return Nothing
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Lists every ZUOBER child of this row straight from the REFPKEY index, typed as
                ''' ZUOBER rows. Unlike the indexed accessor, it never creates rows.
                ''' </summary>
                Public ReadOnly Property ZUOBER_Rows As IEnumerable(Of ZUOBERView.ZUOBERTable.ZUOBERRow)
                    Get
                        Dim childTable As ZUOBERView.ZUOBERTable = GetSafeChildTableProperties("ZUOBER")
                        Return childTable.IndexContainer.GetIndex(
                            childTable.REFPKEYColumn) _
                            .Rows(Me.PKEY).AsEnumerable(Of ZUOBERView.ZUOBERTable.ZUOBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Reads or writes the VALUEDB text of the ZUOBER child at the given position. The
                ''' getter passes ensureRow False and returns Nothing for a missing position. The
                ''' setter passes True, so writing index 3 of an empty list creates four rows and
                ''' fills only the last.
                ''' </summary>
                Public Property ZUOEl(index As Integer) As String
                    Get
                        ' Passing False keeps a read from growing the child table.
                        Dim childRow As ZUOBERView.ZUOBERTable.ZUOBERRow = ZUOBER_Row(index, False)
                        If childRow IsNot Nothing Then
                            Return childRow.VALUEDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        ' Unlike the single-valued setters further down, this writes VALUEDB
                        ' alone, with no change check and no update of VALUE.
                        Dim childRow As ZUOBERView.ZUOBERTable.ZUOBERRow = ZUOBER_Row(index, True)
                        childRow.VALUEDB = value
                    End Set
                End Property
#End Region '// ADRESSENSetOwnerSubSetOfADRESSEN

#Region "ADRESSENSetOwner"

                ''' <summary>
                ''' Same fetch-or-pad logic as ZUOBER_Row, applied to the RT_ADRSKRZNAMEIDSBER child
                ''' table. rowIndex is zero-based, and ensureRow decides between returning Nothing
                ''' and appending rows.
                ''' </summary>
                Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow
                    Get
                        Dim childTable As RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable = GetSafeChildTableProperties("RT_ADRSKRZNAMEIDSBER")
                        ' Rows keyed by this row's PKEY in the child table's REFPKEY index; their
                        ' order defines what each rowIndex refers to.
                        Dim rows As ModelRowCollection =
                            childTable.IndexContainer.GetIndex(
                                childTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)

                        ' Existing position: the row is cast and returned as it is, with no field
                        ' changed.
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow)
                        ElseIf ensureRow Then
                            Dim childRow As RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow
                            ' Example: an empty list and rowIndex 1 run this loop twice, adding
                            ' rows with IDX 0 and 1.
                            Do
                                childRow = DirectCast(childTable.NewRow, RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow)
                                childRow.PKEY = Guid.NewGuid().ToString("N")
                                childRow.REFPKEY = PKEY
                                ' IDX is the count before the add, so rows padded here continue
                                ' the numbering from the current length of the list.
                                childRow.IDX = rows.Count
                                childTable.AddRow(childRow)
                            Loop While rows.Count <= rowIndex
                            ' The returned row is the one at position rowIndex, the last one
                            ' appended.
                            Return childRow
                        Else
                            Return Nothing
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates all RT_ADRSKRZNAMEIDSBER children of this row without creating any.
                ''' </summary>
                Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_Rows As IEnumerable(Of RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow)
                    Get
                        Dim childTable As RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable = GetSafeChildTableProperties("RT_ADRSKRZNAMEIDSBER")
                        Return childTable.IndexContainer.GetIndex(
                            childTable.REFPKEYColumn) _
                            .Rows(Me.PKEY).AsEnumerable(Of RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Positional VALUEDB access for the RT_ADRSKRZNAMEIDSBER list. Reading a missing
                ''' position gives Nothing; writing one creates it along with any gap rows before
                ''' it.
                ''' </summary>
                Public Property RT_ADRSKRZNAMEIDSEl(index As Integer) As String
                    Get
                        Dim childRow As RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow = RT_ADRSKRZNAMEIDSBER_Row(index, False)
                        If childRow IsNot Nothing Then
                            Return childRow.VALUEDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        ' ensureRow True means this row is never Nothing, so the assignment below
                        ' always has a target.
                        Dim childRow As RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow = RT_ADRSKRZNAMEIDSBER_Row(index, True)
                        childRow.VALUEDB = value
                    End Set
                End Property
#End Region '// ADRESSENSetOwner

#Region "ADRESSENSetOwner"

                ''' <summary>
                ''' Fetch-or-pad accessor for the RT_ADRSKRZNAMEAPIDSBER child list, following the
                ''' same rules as the two list accessors above.
                ''' </summary>
                Public ReadOnly Property RT_ADRSKRZNAMEAPIDSBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow
                    Get
                        Dim childTable As RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable = GetSafeChildTableProperties("RT_ADRSKRZNAMEAPIDSBER")
                        Dim rows As ModelRowCollection =
                            childTable.IndexContainer.GetIndex(
                                childTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)

                        ' rowIndex counts from zero, so rows.Count must exceed it for the row to
                        ' exist already.
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow)
                        ElseIf ensureRow Then
                            Dim childRow As RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow
                            ' Each pass adds one row linked to this PKEY, so the number of passes
                            ' is rowIndex plus one minus the starting count.
                            Do
                                childRow = DirectCast(childTable.NewRow, RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow)
                                ' A fresh 32-digit key per padded row keeps the PKEY values of
                                ' sibling rows distinct.
                                childRow.PKEY = Guid.NewGuid().ToString("N")
                                childRow.REFPKEY = PKEY
                                childRow.IDX = rows.Count
                                childTable.AddRow(childRow)
                            Loop While rows.Count <= rowIndex
                            Return childRow
                        Else
                            ' No row at that position and ensureRow False: returns Nothing.
                            Return Nothing
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates the RT_ADRSKRZNAMEAPIDSBER children of this row in index order;
                ''' reading it adds no rows.
                ''' </summary>
                Public ReadOnly Property RT_ADRSKRZNAMEAPIDSBER_Rows As IEnumerable(Of RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow)
                    Get
                        Dim childTable As RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable = GetSafeChildTableProperties("RT_ADRSKRZNAMEAPIDSBER")
                        Return childTable.IndexContainer.GetIndex(
                            childTable.REFPKEYColumn) _
                            .Rows(Me.PKEY).AsEnumerable(Of RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Positional VALUEDB text for the RT_ADRSKRZNAMEAPIDSBER list. A read at a missing
                ''' index returns Nothing; a write pads the list first.
                ''' </summary>
                Public Property RT_ADRSKRZNAMEAPIDSEl(index As Integer) As String
                    Get
                        Dim childRow As RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow = RT_ADRSKRZNAMEAPIDSBER_Row(index, False)
                        If childRow IsNot Nothing Then
                            Return childRow.VALUEDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        ' Writing through this property creates rows as needed, and the rows it
                        ' creates have only VALUEDB filled in by this setter.
                        Dim childRow As RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow = RT_ADRSKRZNAMEAPIDSBER_Row(index, True)
                        childRow.VALUEDB = value
                    End Set
                End Property
#End Region '// ADRESSENSetOwner


#Region "C01VIELZWEL"

                ''' <summary>
                ''' Single-valued child: returns the one C01VIELZWEL row linked to this row,
                ''' creating and adding it when none exists. This getter therefore never returns
                ''' Nothing, and its first call changes the child table.
                ''' </summary>
                Public ReadOnly Property C01VIELZWEL_Row() As AKTEView.C01VIELZWELTable.C01VIELZWELRow

                    Get
                        ' Looked up by name on each access; every property of this region goes
                        ' through this accessor.
                        Dim childTable As C01VIELZWELTable = GetSafeChildTableProperties("C01VIELZWEL")
                        Dim rows As ModelRowCollection =
                            childTable.IndexContainer.GetIndex(
                                childTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)

                        ' If several rows reference this row, only the first is used. The rest are
                        ' ignored by every property in this region.
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), C01VIELZWELTable.C01VIELZWELRow)
                        End If

                        ' No IDX is assigned here, unlike the list accessors; the row only needs
                        ' its own key and the link to this row.
                        Dim childRow As C01VIELZWELTable.C01VIELZWELRow = DirectCast(childTable.NewRow, C01VIELZWELTable.C01VIELZWELRow)
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        ' The REFPKEY link is what lets the next call find this row through the
                        ' index, so later calls return it instead of creating another.
                        childRow.REFPKEY = PKEY
                        childTable.AddRow(childRow)

                        Return childRow

                    End Get

                End Property

                ''' <summary>
                ''' Exposes the stored VALUEDB text of the single C01VIELZWEL child.
                ''' </summary>
                Public Property C01VIELZWEL() As String

                    Get

                        ' Reads through C01VIELZWEL_Row, so a read on an AKTE row without a child
                        ' creates one; the new child's VALUEDB is whatever NewRow left in it.
                        Return C01VIELZWEL_Row.VALUEDB

                    End Get

                    Set(ByVal value As String)

                        ' With evaluates C01VIELZWEL_Row once, so the comparison and both writes
                        ' act on the same child row.
                        With C01VIELZWEL_Row
                            ' Writes happen only when Compare.String reports a difference, so
                            ' assigning the current value leaves the child row untouched.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE gets the same text, and that is what C01VIELZWEL_DESC
                                ' returns until something else replaces VALUE.
                                .VALUE = value
                            End If
                        End With

                    End Set

                End Property

                ''' <summary>
                ''' The DESC property is a read only resolution of the referenced DESC. If missing the original
                ''' value is returned.
                ''' </summary>
                Public ReadOnly Property C01VIELZWEL_DESC() As String

                    Get
                        ' Reads VALUE rather than VALUEDB and may create the child row, like every
                        ' accessor here.
                        Return C01VIELZWEL_Row.VALUE
                    End Get

                End Property

#End Region 'Property C01VIELZWEL


#Region "C01VIELZWID"

                ''' <summary>
                ''' Single-valued C01VIELZWID child, fetched or created on first access like
                ''' C01VIELZWEL_Row; reading C01VIELZWID therefore never meets Nothing.
                ''' </summary>
                Public ReadOnly Property C01VIELZWID_Row() As AKTEView.C01VIELZWIDTable.C01VIELZWIDRow

                    Get
                        Dim childTable As C01VIELZWIDTable = GetSafeChildTableProperties("C01VIELZWID")
                        Dim rows As ModelRowCollection =
                            childTable.IndexContainer.GetIndex(
                                childTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)

                        ' Any existing link wins: the first indexed row is reused, and no second
                        ' row is made.
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), C01VIELZWIDTable.C01VIELZWIDRow)
                        End If

                        Dim childRow As C01VIELZWIDTable.C01VIELZWIDRow = DirectCast(childTable.NewRow, C01VIELZWIDTable.C01VIELZWIDRow)
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        childRow.REFPKEY = PKEY
                        ' Added only when the index held no row for this PKEY.
                        childTable.AddRow(childRow)

                        Return childRow

                    End Get

                End Property

                ''' <summary>
                ''' VALUEDB text of the C01VIELZWID child; the setter below also resets the extra
                ''' VALUE1 to VALUE3 fields.
                ''' </summary>
                Public Property C01VIELZWID() As String

                    Get

                        Return C01VIELZWID_Row.VALUEDB

                    End Get

                    Set(ByVal value As String)

                        With C01VIELZWID_Row
                            ' An unchanged value skips the whole block, so VALUE1 to VALUE3 keep
                            ' their contents too.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                                ' A changed value also clears VALUE1 through VALUE3, so they no
                                ' longer hold what they held for the previous value.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                            End If
                        End With

                    End Set

                End Property

                ''' <summary>
                ''' The DESC property is a read only resolution of the referenced DESC. If missing the original
                ''' value is returned.
                ''' </summary>
                Public ReadOnly Property C01VIELZWID_DESC() As String

                    Get
                        ' Returns VALUE, which equals the text set through C01VIELZWID unless
                        ' something else has replaced it since.
                        Return C01VIELZWID_Row.VALUE
                    End Get

                End Property

#End Region 'Property C01VIELZWID


#Region "ERFVIELZW1ID"

                ''' <summary>
                ''' Fetch-or-create accessor for the ERFVIELZW1ID child; it returns the first linked
                ''' row or adds one linked to this PKEY.
                ''' </summary>
                Public ReadOnly Property ERFVIELZW1ID_Row() As AKTEView.ERFVIELZW1IDTable.ERFVIELZW1IDRow

                    Get
                        Dim childTable As ERFVIELZW1IDTable = GetSafeChildTableProperties("ERFVIELZW1ID")
                        Dim rows As ModelRowCollection =
                            childTable.IndexContainer.GetIndex(
                                childTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)

                        ' Nonzero count: reuse the existing row, whichever one the index lists
                        ' first.
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), ERFVIELZW1IDTable.ERFVIELZW1IDRow)
                        End If

                        Dim childRow As ERFVIELZW1IDTable.ERFVIELZW1IDRow = DirectCast(childTable.NewRow, ERFVIELZW1IDTable.ERFVIELZW1IDRow)
                        ' The new child's key is an independent GUID, not derived from this row's
                        ' PKEY.
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        childRow.REFPKEY = PKEY
                        childTable.AddRow(childRow)

                        Return childRow

                    End Get

                End Property

                ''' <summary>
                ''' ERFVIELZW1ID text kept in the child's VALUEDB; reading it may add the child row.
                ''' </summary>
                Public Property ERFVIELZW1ID() As String

                    Get

                        Return ERFVIELZW1ID_Row.VALUEDB

                    End Get

                    Set(ByVal value As String)

                        With ERFVIELZW1ID_Row
                            ' Compare.String decides whether anything is written; on equality the
                            ' row stays exactly as it was.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                                ' Same reset as C01VIELZWID: a new value blanks VALUE1, VALUE2 and
                                ' VALUE3 on the child row.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                            End If
                        End With

                    End Set

                End Property

                ''' <summary>
                ''' The DESC property is a read only resolution of the referenced DESC. If missing the original
                ''' value is returned.
                ''' </summary>
                Public ReadOnly Property ERFVIELZW1ID_DESC() As String

                    Get
                        ' Reads the child's VALUE, which the setter above fills with the same text
                        ' as VALUEDB.
                        Return ERFVIELZW1ID_Row.VALUE
                    End Get

                End Property

#End Region 'Property ERFVIELZW1ID


#Region "ERFVIELZW2ID"

                ''' <summary>
                ''' Fetch-or-create accessor for the ERFVIELZW2ID child, with the same single-row
                ''' rule as the accessors above.
                ''' </summary>
                Public ReadOnly Property ERFVIELZW2ID_Row() As AKTEView.ERFVIELZW2IDTable.ERFVIELZW2IDRow

                    Get
                        Dim childTable As ERFVIELZW2IDTable = GetSafeChildTableProperties("ERFVIELZW2ID")
                        Dim rows As ModelRowCollection =
                            childTable.IndexContainer.GetIndex(
                                childTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)

                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), ERFVIELZW2IDTable.ERFVIELZW2IDRow)
                        End If

                        ' Created only when the REFPKEY index returns no row for this PKEY.
                        Dim childRow As ERFVIELZW2IDTable.ERFVIELZW2IDRow = DirectCast(childTable.NewRow, ERFVIELZW2IDTable.ERFVIELZW2IDRow)
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        childRow.REFPKEY = PKEY
                        childTable.AddRow(childRow)

                        Return childRow

                    End Get

                End Property

                ''' <summary>
                ''' ERFVIELZW2ID text in the child's VALUEDB; a read on a row without a child
                ''' creates the child.
                ''' </summary>
                Public Property ERFVIELZW2ID() As String

                    Get

                        Return ERFVIELZW2ID_Row.VALUEDB

                    End Get

                    Set(ByVal value As String)

                        With ERFVIELZW2ID_Row
                            ' Assigning an equal value, as judged by Compare.String, writes
                            ' nothing.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                                ' A change blanks all three extra fields, VALUE1 to VALUE3.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                            End If
                        End With

                    End Set

                End Property

                ''' <summary>
                ''' The DESC property is a read only resolution of the referenced DESC. If missing the original
                ''' value is returned.
                ''' </summary>
                Public ReadOnly Property ERFVIELZW2ID_DESC() As String

                    Get
                        ' Reads VALUE through ERFVIELZW2ID_Row, with the same possible creation of
                        ' the child row.
                        Return ERFVIELZW2ID_Row.VALUE
                    End Get

                End Property

#End Region 'Property ERFVIELZW2ID


#Region "ERFVIELZW3ID"

                ''' <summary>
                ''' Fetch-or-create accessor for the ERFVIELZW3ID child; repeated calls return the
                ''' same row once it is linked.
                ''' </summary>
                Public ReadOnly Property ERFVIELZW3ID_Row() As AKTEView.ERFVIELZW3IDTable.ERFVIELZW3IDRow

                    Get
                        Dim childTable As ERFVIELZW3IDTable = GetSafeChildTableProperties("ERFVIELZW3ID")
                        Dim rows As ModelRowCollection =
                            childTable.IndexContainer.GetIndex(
                                childTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)

                        ' The first indexed row is taken; any further linked rows are never read
                        ' here.
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), ERFVIELZW3IDTable.ERFVIELZW3IDRow)
                        End If

                        Dim childRow As ERFVIELZW3IDTable.ERFVIELZW3IDRow = DirectCast(childTable.NewRow, ERFVIELZW3IDTable.ERFVIELZW3IDRow)
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        childRow.REFPKEY = PKEY
                        childTable.AddRow(childRow)

                        Return childRow

                    End Get

                End Property

                ''' <summary>
                ''' ERFVIELZW3ID text held in VALUEDB of its child row.
                ''' </summary>
                Public Property ERFVIELZW3ID() As String

                    Get

                        Return ERFVIELZW3ID_Row.VALUEDB

                    End Get

                    Set(ByVal value As String)

                        With ERFVIELZW3ID_Row
                            ' Skips the writes when the stored and new values compare equal.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                                ' A new value resets VALUE1 to VALUE3, as for the other VIELZW
                                ' fields.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                            End If
                        End With

                    End Set

                End Property

                ''' <summary>
                ''' The DESC property is a read only resolution of the referenced DESC. If missing the original
                ''' value is returned.
                ''' </summary>
                Public ReadOnly Property ERFVIELZW3ID_DESC() As String

                    Get
                        ' Reads the child's VALUE, set to the same text whenever ERFVIELZW3ID is
                        ' changed.
                        Return ERFVIELZW3ID_Row.VALUE
                    End Get

                End Property

#End Region 'Property ERFVIELZW3ID


#Region "ERGDAT1ID"

                ''' <summary>
                ''' Fetch-or-create accessor for the ERGDAT1ID child row.
                ''' </summary>
                Public ReadOnly Property ERGDAT1ID_Row() As AKTEView.ERGDAT1IDTable.ERGDAT1IDRow

                    Get
                        Dim childTable As ERGDAT1IDTable = GetSafeChildTableProperties("ERGDAT1ID")
                        Dim rows As ModelRowCollection =
                            childTable.IndexContainer.GetIndex(
                                childTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)

                        ' Reuses the first row already linked to this PKEY.
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), ERGDAT1IDTable.ERGDAT1IDRow)
                        End If

                        Dim childRow As ERGDAT1IDTable.ERGDAT1IDRow = DirectCast(childTable.NewRow, ERGDAT1IDTable.ERGDAT1IDRow)
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        childRow.REFPKEY = PKEY
                        childTable.AddRow(childRow)

                        Return childRow

                    End Get

                End Property

                ''' <summary>
                ''' ERGDAT1ID text stored in the child's VALUEDB.
                ''' </summary>
                Public Property ERGDAT1ID() As String

                    Get

                        Return ERGDAT1ID_Row.VALUEDB

                    End Get

                    Set(ByVal value As String)

                        With ERGDAT1ID_Row
                            ' No change, no write: VALUEDB, VALUE and the extra fields all stay as
                            ' they are.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                                ' Only VALUE1 and VALUE2 are cleared for this field; the setter
                                ' leaves any VALUE3 unchanged.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With

                    End Set

                End Property

                ''' <summary>
                ''' The DESC property is a read only resolution of the referenced DESC. If missing the original
                ''' value is returned.
                ''' </summary>
                Public ReadOnly Property ERGDAT1ID_DESC() As String

                    Get
                        ' Reads VALUE through the accessor, which creates the child if it is
                        ' absent.
                        Return ERGDAT1ID_Row.VALUE
                    End Get

                End Property

#End Region 'Property ERGDAT1ID


#Region "ERGDAT2ID"

                ''' <summary>
                ''' Fetch-or-create accessor for the ERGDAT2ID child row, following the ERGDAT1ID
                ''' pattern.
                ''' </summary>
                Public ReadOnly Property ERGDAT2ID_Row() As AKTEView.ERGDAT2IDTable.ERGDAT2IDRow

                    Get
                        Dim childTable As ERGDAT2IDTable = GetSafeChildTableProperties("ERGDAT2ID")
                        Dim rows As ModelRowCollection =
                            childTable.IndexContainer.GetIndex(
                                childTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)

                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), ERGDAT2IDTable.ERGDAT2IDRow)
                        End If

                        ' New child linked to this row by REFPKEY and given its own GUID key.
                        Dim childRow As ERGDAT2IDTable.ERGDAT2IDRow = DirectCast(childTable.NewRow, ERGDAT2IDTable.ERGDAT2IDRow)
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        childRow.REFPKEY = PKEY
                        childTable.AddRow(childRow)

                        Return childRow

                    End Get

                End Property

                ''' <summary>
                ''' ERGDAT2ID text in the child's VALUEDB.
                ''' </summary>
                Public Property ERGDAT2ID() As String

                    Get

                        Return ERGDAT2ID_Row.VALUEDB

                    End Get

                    Set(ByVal value As String)

                        With ERGDAT2ID_Row
                            ' Writes only when Compare.String finds the values different.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                                ' Like ERGDAT1ID, a change clears only VALUE1 and VALUE2.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With

                    End Set

                End Property

                ''' <summary>
                ''' The DESC property is a read only resolution of the referenced DESC. If missing the original
                ''' value is returned.
                ''' </summary>
                Public ReadOnly Property ERGDAT2ID_DESC() As String

                    Get
                        ' Reads the VALUE text of the ERGDAT2ID child.
                        Return ERGDAT2ID_Row.VALUE
                    End Get

                End Property

#End Region 'Property ERGDAT2ID


#Region "LAGORT"

                ''' <summary>
                ''' Fetch-or-create accessor for the LAGORT child row.
                ''' </summary>
                Public ReadOnly Property LAGORT_Row() As AKTEView.LAGORTTable.LAGORTRow

                    Get
                        Dim childTable As LAGORTTable = GetSafeChildTableProperties("LAGORT")
                        Dim rows As ModelRowCollection =
                            childTable.IndexContainer.GetIndex(
                                childTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)

                        ' An existing child is reused, so the table keeps one LAGORT row per AKTE
                        ' row when all access goes through here.
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), LAGORTTable.LAGORTRow)
                        End If

                        Dim childRow As LAGORTTable.LAGORTRow = DirectCast(childTable.NewRow, LAGORTTable.LAGORTRow)
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        childRow.REFPKEY = PKEY
                        childTable.AddRow(childRow)

                        Return childRow

                    End Get

                End Property

                ''' <summary>
                ''' LAGORT text in the child's VALUEDB.
                ''' </summary>
                Public Property LAGORT() As String

                    Get

                        Return LAGORT_Row.VALUEDB

                    End Get

                    Set(ByVal value As String)

                        With LAGORT_Row
                            ' A changed value updates only VALUEDB and VALUE; unlike the ID
                            ' fields, no VALUE1 and the like are cleared.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With

                    End Set

                End Property

                ''' <summary>
                ''' The DESC property is a read only resolution of the referenced DESC. If missing the original
                ''' value is returned.
                ''' </summary>
                Public ReadOnly Property LAGORT_DESC() As String

                    Get
                        ' Reads the LAGORT child's VALUE.
                        Return LAGORT_Row.VALUE
                    End Get

                End Property

#End Region 'Property LAGORT


#Region "LANDSL"

                ''' <summary>
                ''' Fetch-or-create accessor for the LANDSL child row.
                ''' </summary>
                Public ReadOnly Property LANDSL_Row() As AKTEView.LANDSLTable.LANDSLRow

                    Get
                        Dim childTable As LANDSLTable = GetSafeChildTableProperties("LANDSL")
                        Dim rows As ModelRowCollection =
                            childTable.IndexContainer.GetIndex(
                                childTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)

                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), LANDSLTable.LANDSLRow)
                        End If

                        ' Built only when no row references this PKEY yet.
                        Dim childRow As LANDSLTable.LANDSLRow = DirectCast(childTable.NewRow, LANDSLTable.LANDSLRow)
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        childRow.REFPKEY = PKEY
                        childTable.AddRow(childRow)

                        Return childRow

                    End Get

                End Property

                ''' <summary>
                ''' LANDSL text in the child's VALUEDB.
                ''' </summary>
                Public Property LANDSL() As String

                    Get

                        Return LANDSL_Row.VALUEDB

                    End Get

                    Set(ByVal value As String)

                        With LANDSL_Row
                            ' Equal values, as judged by Compare.String, leave the row unchanged.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                                ' A change clears VALUE1 and VALUE2, as the ERGDAT setters do.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With

                    End Set

                End Property

                ''' <summary>
                ''' The DESC property is a read only resolution of the referenced DESC. If missing the original
                ''' value is returned.
                ''' </summary>
                Public ReadOnly Property LANDSL_DESC() As String

                    Get
                        ' Reads the LANDSL child's VALUE.
                        Return LANDSL_Row.VALUE
                    End Get

                End Property

#End Region 'Property LANDSL


#Region "NAMEAGANID"

                ''' <summary>
                ''' Fetch-or-create accessor for the NAMEAGANID child row.
                ''' </summary>
                Public ReadOnly Property NAMEAGANID_Row() As AKTEView.NAMEAGANIDTable.NAMEAGANIDRow

                    Get
                        Dim childTable As NAMEAGANIDTable = GetSafeChildTableProperties("NAMEAGANID")
                        Dim rows As ModelRowCollection =
                            childTable.IndexContainer.GetIndex(
                                childTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)

                        ' Reuses the first linked row when one exists.
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), NAMEAGANIDTable.NAMEAGANIDRow)
                        End If

                        Dim childRow As NAMEAGANIDTable.NAMEAGANIDRow = DirectCast(childTable.NewRow, NAMEAGANIDTable.NAMEAGANIDRow)
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        childRow.REFPKEY = PKEY
                        childTable.AddRow(childRow)

                        Return childRow

                    End Get

                End Property

                ''' <summary>
                ''' NAMEAGANID text in the child's VALUEDB.
                ''' </summary>
                Public Property NAMEAGANID() As String

                    Get

                        Return NAMEAGANID_Row.VALUEDB

                    End Get

                    Set(ByVal value As String)

                        With NAMEAGANID_Row
                            ' On a change only VALUEDB and VALUE are written; no extra fields are
                            ' reset.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With

                    End Set

                End Property

                ''' <summary>
                ''' The DESC property is a read only resolution of the referenced DESC. If missing the original
                ''' value is returned.
                ''' </summary>
                Public ReadOnly Property NAMEAGANID_DESC() As String

                    Get
                        ' Reads the NAMEAGANID child's VALUE.
                        Return NAMEAGANID_Row.VALUE
                    End Get

                End Property

#End Region 'Property NAMEAGANID


#Region "STANDORT"

                ''' <summary>
                ''' Fetch-or-create accessor for the STANDORT child row.
                ''' </summary>
                Public ReadOnly Property STANDORT_Row() As AKTEView.STANDORTTable.STANDORTRow

                    Get
                        Dim childTable As STANDORTTable = GetSafeChildTableProperties("STANDORT")
                        Dim rows As ModelRowCollection =
                            childTable.IndexContainer.GetIndex(
                                childTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)

                        ' Reuses the first linked row, so repeated calls return the same STANDORT
                        ' row.
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), STANDORTTable.STANDORTRow)
                        End If

                        Dim childRow As STANDORTTable.STANDORTRow = DirectCast(childTable.NewRow, STANDORTTable.STANDORTRow)
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        childRow.REFPKEY = PKEY
                        childTable.AddRow(childRow)

                        Return childRow

                    End Get

                End Property

                ''' <summary>
                ''' STANDORT text in the child's VALUEDB.
                ''' </summary>
                Public Property STANDORT() As String

                    Get

                        Return STANDORT_Row.VALUEDB

                    End Get

                    Set(ByVal value As String)

                        With STANDORT_Row
                            ' On a change the text goes to both VALUEDB and VALUE, with no extra
                            ' fields cleared.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With

                    End Set

                End Property

                ''' <summary>
                ''' The DESC property is a read only resolution of the referenced DESC. If missing the original
                ''' value is returned.
                ''' </summary>
                Public ReadOnly Property STANDORT_DESC() As String

                    Get
                        ' Reads the STANDORT child's VALUE.
                        Return STANDORT_Row.VALUE
                    End Get

                End Property

#End Region 'Property STANDORT


#Region "STATUSAKT"

                ''' <summary>
                ''' Fetch-or-create accessor for the STATUSAKT child row; this region defines only
                ''' the row accessor, with no string or _DESC property around it.
                ''' </summary>
                Public ReadOnly Property STATUSAKT_Row() As AKTEView.STATUSAKTTable.STATUSAKTRow

                    Get
                        Dim childTable As STATUSAKTTable = GetSafeChildTableProperties("STATUSAKT")
                        Dim rows As ModelRowCollection =
                            childTable.IndexContainer.GetIndex(
                                childTable.REFPKEYColumn) _
                                .Rows(Me.PKEY)

                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), STATUSAKTTable.STATUSAKTRow)
                        End If

                        ' Created and linked when this row has no STATUSAKT child yet, so callers
                        ' always get a row back.
                        Dim childRow As STATUSAKTTable.STATUSAKTRow = DirectCast(childTable.NewRow, STATUSAKTTable.STATUSAKTRow)
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        childRow.REFPKEY = PKEY
                        childTable.AddRow(childRow)

                        Return childRow

                    End Get

                End Property

#End Region 'Property STATUSAKT

            End Class 'AKTERow

        End Class 'AKTETable

    End Class 'AKTEView

End Namespace
