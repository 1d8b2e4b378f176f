' Gives a DOVE row typed read and write access to the child rows of several tables that point back
' to it through their REFPKEY column. Each child table is looked up by name and searched through
' an index keyed on REFPKEY, and for some tables also on IDDB, using this row's PKEY. The _Row
' accessors pick one child by position or by Id and can append rows until that position exists.
' The _Rows accessors list the children without creating any. The single-column properties wrap
' the _Row accessors: reading gives Nothing when the row is missing, and writing first makes sure
' the row exists.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOVE
Partial Public Class DOVEView
    Inherits ObroFen.Data.Specialized.ModelView
    Partial Public Class DOVETable
        Inherits ObroFen.Data.Specialized.ModelTable
        Partial Public Class DOVERow
            Inherits ObroFen.Data.ModelRow



            ''' <summary>
            ''' Reads BDMERKDT from the BV_BDMERKIDBER child matched by Id, after passing over
            ''' skipRows earlier matches, and gives Nothing when there is no such match.
            ''' </summary>
            Public Property BDMERKDTEl(ByVal Id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim result As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
                    result = Me.BV_BDMERKIDBER_Row(Id, skipRows:=skipRows)
                    If Not result Is Nothing Then Return result.BDMERKDT
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    ' The setter passes True ahead of skipRows, in the same argument order (Id,
                    ' ensureRow, skipRows) that BESCHRIDBER_Row uses below, so the lookup is asked
                    ' to supply a row before the assignment.
                    Me.BV_BDMERKIDBER_Row(Id, True, skipRows).BDMERKDT = Value
                End Set
            End Property


            ''' <summary>
            ''' Positional form of BDMERKDTEl, with a zero-based index. The getter returns Nothing
            ''' past the end, and the setter asks the lookup with True to supply the row.
            ''' </summary>
            Public Property BDMERKDTEl(ByVal index As Integer) As String
                Get
                    Dim result As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
                    result = Me.BV_BDMERKIDBER_Row(index)
                    If Not result Is Nothing Then Return result.BDMERKDT
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.BV_BDMERKIDBER_Row(index, True).BDMERKDT = Value
                End Set
            End Property
            ''' <summary>
            ''' Same Id and skipRows lookup as BDMERKDTEl, but reads and writes the BDMERKPERS
            ''' column of the matched BV_BDMERKIDBER child.
            ''' </summary>
            Public Property BDMERKPERSEl(ByVal Id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim result As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
                    result = Me.BV_BDMERKIDBER_Row(Id, skipRows:=skipRows)
                    If Not result Is Nothing Then Return result.BDMERKPERS
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.BV_BDMERKIDBER_Row(Id, True, skipRows).BDMERKPERS = Value
                End Set
            End Property


            ''' <summary>
            ''' Positional form of BDMERKPERSEl. It returns Nothing when index is past the rows
            ''' found, and the setter passes True so that the row is supplied.
            ''' </summary>
            Public Property BDMERKPERSEl(ByVal index As Integer) As String
                Get
                    Dim result As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
                    result = Me.BV_BDMERKIDBER_Row(index)
                    If Not result Is Nothing Then Return result.BDMERKPERS
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.BV_BDMERKIDBER_Row(index, True).BDMERKPERS = Value
                End Set
            End Property


            ''' <summary>
            ''' Returns the BV_KOMMBER child at zero-based rowIndex among the rows whose REFPKEY
            ''' equals this row's PKEY. When ensureRow is True and too few exist, it appends rows
            ''' until that position is filled.
            ''' </summary>
            Public ReadOnly Property BV_KOMMBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow
                Get
                    Dim result As BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow
                    Dim tbl As BV_KOMMBERView.BV_KOMMBERTable
                    ' The child table is fetched by its name string and assigned to the typed
                    ' table, so the name must match the table that holds BV_KOMMBERRow rows.
                    tbl = Me.GetSafeChildTableProperties("BV_KOMMBER")
                    ' The REFPKEY index groups child rows by parent key, so rows holds only this
                    ' parent's children and rowIndex counts within them.
                    Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    ' With rows.Count 3, indexes 0 to 2 are returned directly and index 3 or
                    ' higher falls through to the create or Nothing branches.
                    If rows.Count > rowIndex Then
                        result = rows(rowIndex)
                    ElseIf ensureRow Then
                        ' The loop adds rows one at a time. For example, with 1 existing row and
                        ' rowIndex 3, it adds rows with IDX 1, 2 and 3 and returns the last one
                        ' created. The loop condition re-reads rows.Count, so it ends only when
                        ' the list for this PKEY grows after each AddRow.
                        Do
                            result = tbl.NewRow
                            ' "N" format gives 32 hex digits with no hyphens, so each new child
                            ' gets its own primary key.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            ' IDX is taken before AddRow, so it equals the new row's zero-based
                            ' position among this parent's children at the time it is added.
                            result.IDX = rows.Count
                            tbl.AddRow(result)
                        Loop Until rows.Count > rowIndex
                    Else
                        ' Without ensureRow, a missing position is not an error; the caller gets
                        ' Nothing and the property getters pass that on.
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property


            ''' <summary>
            ''' Lists every BV_KOMMBER child filed under this row's PKEY in the same REFPKEY index
            ''' that BV_KOMMBER_Row reads, and creates nothing.
            ''' </summary>
            ReadOnly Property BV_KOMMBER_Rows() As IEnumerable(Of BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow)
                Get
                    Dim tbl As BV_KOMMBERView.BV_KOMMBERTable
                    tbl = Me.GetSafeChildTableProperties("BV_KOMMBER")
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow)
                End Get
            End Property


            ''' <summary>
            ''' The getter returns Nothing for a missing row. The setter calls BV_KOMMBER_Row with
            ''' ensureRow True, so setting KOMMEl(2) with no children creates three rows, and the
            ''' first two carry only their keys and IDX.
            ''' </summary>
            Public Property KOMMEl(ByVal index As Integer) As String
                Get
                    Dim result As BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow
                    result = Me.BV_KOMMBER_Row(index)
                    If Not result Is Nothing Then Return result.KOMM
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.BV_KOMMBER_Row(index, True).KOMM = Value
                End Set
            End Property
            ''' <summary>
            ''' Reads or writes KOMMBEAFUE on the BV_KOMMBER child at index, with the same
            ''' Nothing-on-read and create-on-write behaviour as KOMMEl.
            ''' </summary>
            Public Property KOMMBEAFUEEl(ByVal index As Integer) As String
                Get
                    Dim result As BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow
                    result = Me.BV_KOMMBER_Row(index)
                    If Not result Is Nothing Then Return result.KOMMBEAFUE
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.BV_KOMMBER_Row(index, True).KOMMBEAFUE = Value
                End Set
            End Property
            ''' <summary>
            ''' Reads or writes KOMMBEAVON on the positional BV_KOMMBER child. A write past the end
            ''' appends rows first.
            ''' </summary>
            Public Property KOMMBEAVONEl(ByVal index As Integer) As String
                Get
                    Dim result As BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow
                    result = Me.BV_KOMMBER_Row(index)
                    If Not result Is Nothing Then Return result.KOMMBEAVON
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.BV_KOMMBER_Row(index, True).KOMMBEAVON = Value
                End Set
            End Property
            ''' <summary>
            ''' Reads or writes KOMMBEAERL on the positional BV_KOMMBER child, through the same
            ''' ensureRow path as the other KOMM properties.
            ''' </summary>
            Public Property KOMMBEAERLEl(ByVal index As Integer) As String
                Get
                    Dim result As BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow
                    result = Me.BV_KOMMBER_Row(index)
                    If Not result Is Nothing Then Return result.KOMMBEAERL
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.BV_KOMMBER_Row(index, True).KOMMBEAERL = Value
                End Set
            End Property
            ''' <summary>
            ''' Reads or writes KOMMDATERL on the positional BV_KOMMBER child. The getter gives
            ''' Nothing when index is beyond the existing rows.
            ''' </summary>
            Public Property KOMMDATERLEl(ByVal index As Integer) As String
                Get
                    Dim result As BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow
                    result = Me.BV_KOMMBER_Row(index)
                    If Not result Is Nothing Then Return result.KOMMDATERL
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.BV_KOMMBER_Row(index, True).KOMMDATERL = Value
                End Set
            End Property
            ''' <summary>
            ''' Reads or writes KOMMDATTER on the positional BV_KOMMBER child. A setter call can
            ''' enlarge the child list as a side effect.
            ''' </summary>
            Public Property KOMMDATTEREl(ByVal index As Integer) As String
                Get
                    Dim result As BV_KOMMBERView.BV_KOMMBERTable.BV_KOMMBERRow
                    result = Me.BV_KOMMBER_Row(index)
                    If Not result Is Nothing Then Return result.KOMMDATTER
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.BV_KOMMBER_Row(index, True).KOMMDATTER = Value
                End Set
            End Property


            ''' <summary>
            ''' Same positional lookup and append loop as BV_KOMMBER_Row, applied to the
            ''' BV_T22LNDBER child table linked by REFPKEY.
            ''' </summary>
            Public ReadOnly Property BV_T22LNDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow
                Get
                    Dim result As BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow
                    Dim tbl As BV_T22LNDBERView.BV_T22LNDBERTable
                    tbl = Me.GetSafeChildTableProperties("BV_T22LNDBER")
                    Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count > rowIndex Then
                        result = rows(rowIndex)
                    ElseIf ensureRow Then
                        Do
                            result = tbl.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            result.IDX = rows.Count
                            tbl.AddRow(result)
                        Loop Until rows.Count > rowIndex
                    Else
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property


            ''' <summary>
            ''' Enumerates this row's BV_T22LNDBER children from the REFPKEY index without adding
            ''' rows.
            ''' </summary>
            ReadOnly Property BV_T22LNDBER_Rows() As IEnumerable(Of BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow)
                Get
                    Dim tbl As BV_T22LNDBERView.BV_T22LNDBERTable
                    tbl = Me.GetSafeChildTableProperties("BV_T22LNDBER")
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow)
                End Get
            End Property


            ''' <summary>
            ''' Reads or writes T22LND on the BV_T22LNDBER child at index. Writing past the end
            ''' appends rows up to that index.
            ''' </summary>
            Public Property T22LNDEl(ByVal index As Integer) As String
                Get
                    Dim result As BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow
                    result = Me.BV_T22LNDBER_Row(index)
                    If Not result Is Nothing Then Return result.T22LND
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.BV_T22LNDBER_Row(index, True).T22LND = Value
                End Set
            End Property
            ''' <summary>
            ''' Reads or writes T22COLOR on the positional BV_T22LNDBER child, with Nothing returned
            ''' when the row does not exist.
            ''' </summary>
            Public Property T22COLOREl(ByVal index As Integer) As String
                Get
                    Dim result As BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow
                    result = Me.BV_T22LNDBER_Row(index)
                    If Not result Is Nothing Then Return result.T22COLOR
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.BV_T22LNDBER_Row(index, True).T22COLOR = Value
                End Set
            End Property
            ''' <summary>
            ''' Reads or writes T22BEM on the positional BV_T22LNDBER child, through the same
            ''' ensureRow path.
            ''' </summary>
            Public Property T22BEMEl(ByVal index As Integer) As String
                Get
                    Dim result As BV_T22LNDBERView.BV_T22LNDBERTable.BV_T22LNDBERRow
                    result = Me.BV_T22LNDBER_Row(index)
                    If Not result Is Nothing Then Return result.T22BEM
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.BV_T22LNDBER_Row(index, True).T22BEM = Value
                End Set
            End Property


            ''' <summary>
            ''' Positional lookup into BESCHRIDBER children across all Ids. rowIndex counts every
            ''' child of this PKEY, whatever its IDDB value.
            ''' </summary>
            Public ReadOnly Property BESCHRIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow
                Get
                    Dim result As BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow
                    Dim tbl As BESCHRIDBERView.BESCHRIDBERTable
                    tbl = Me.GetSafeChildTableProperties("BESCHRIDBER")
                    Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count > rowIndex Then
                        result = rows(rowIndex)
                    ElseIf ensureRow Then
                        Do
                            result = tbl.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            result.IDX = rows.Count
                            tbl.AddRow(result)
                        Loop Until rows.Count > rowIndex
                    Else
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property


            ''' <summary>
            ''' Id-keyed lookup: it picks the match at zero-based position skipRows among this
            ''' parent's BESCHRIDBER children whose IDDB equals Id.
            ''' </summary>
            Public ReadOnly Property BESCHRIDBER_Row(ByVal Id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow
                Get
                    Dim result As BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow
                    Dim tbl As BESCHRIDBERView.BESCHRIDBERTable
                    tbl = Me.GetSafeChildTableProperties("BESCHRIDBER")
                    ' The two-column index narrows by both parent key and Id, so rows holds only
                    ' this parent's children carrying that Id.
                    Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn, tbl.IDDBColumn).Rows(Me.PKEY, Id)
                    ' skipRows 0 takes the first match. skipRows 1 needs at least two rows with
                    ' the same Id.
                    If rows.Count > skipRows Then
                        result = rows(skipRows)
                    ElseIf ensureRow Then
                        ' For example, with skipRows 1 and no row for Id "X", the loop adds two
                        ' rows with IDDB "X" and IDX 0 and 1, and returns the second.
                        Do
                            result = tbl.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            ' IDX counts only rows sharing this Id, so for these rows it is the
                            ' position within the Id group, not among all children.
                            result.IDX = rows.Count
                            ' Setting IDDB before AddRow files the new row under the same
                            ' (REFPKEY, IDDB) key that the loop condition counts.
                            result.IDDB = Id
                            tbl.AddRow(result)
                        Loop Until rows.Count > skipRows
                    Else
                        ' Without ensureRow, a missing Id or too large a skipRows yields Nothing.
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property


            ''' <summary>
            ''' All BESCHRIDBER children of this row from the REFPKEY-only index, regardless of Id.
            ''' </summary>
            ReadOnly Property BESCHRIDBER_Rows() As IEnumerable(Of BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow)
                Get
                    Dim tbl As BESCHRIDBERView.BESCHRIDBERTable
                    tbl = Me.GetSafeChildTableProperties("BESCHRIDBER")
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow)
                End Get
            End Property


            ''' <summary>
            ''' Only the BESCHRIDBER children of this row whose IDDB equals id, from the two-column
            ''' index that the Id-based _Row uses.
            ''' </summary>
            ReadOnly Property BESCHRIDBER_Rows(ByVal id As String) As IEnumerable(Of BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow)
                Get
                    Dim tbl As BESCHRIDBERView.BESCHRIDBERTable
                    tbl = Me.GetSafeChildTableProperties("BESCHRIDBER")
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn, tbl.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow)
                End Get
            End Property


            ''' <summary>
            ''' Exposes IDDB of the positional BESCHRIDBER child. Setting it changes which Id group
            ''' that row falls into for the Id-based lookups.
            ''' </summary>
            Public Property BESCHRId(ByVal index As Integer) As String
                Get
                    Dim result = Me.BESCHRIDBER_Row(index)
                    If Not result Is Nothing Then Return result.IDDB
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.BESCHRIDBER_Row(index, True).IDDB = Value
                End Set
            End Property
            ''' <summary>
            ''' Reads or writes VALUEDB of the BESCHRIDBER row for Id. A write with no match creates
            ''' rows carrying that Id up to skipRows.
            ''' </summary>
            Public Property BESCHREl(ByVal Id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim result As BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow
                    result = Me.BESCHRIDBER_Row(Id, skipRows:=skipRows)
                    If Not result Is Nothing Then Return result.VALUEDB
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.BESCHRIDBER_Row(Id, True, skipRows).VALUEDB = Value
                End Set
            End Property


            ''' <summary>
            ''' Positional form of BESCHREl: reads or writes VALUEDB by overall child position
            ''' rather than by Id.
            ''' </summary>
            Public Property BESCHREl(ByVal index As Integer) As String
                Get
                    Dim result As BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow
                    result = Me.BESCHRIDBER_Row(index)
                    If Not result Is Nothing Then Return result.VALUEDB
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.BESCHRIDBER_Row(index, True).VALUEDB = Value
                End Set
            End Property


            ''' <summary>
            ''' Same positional lookup and append loop as BV_KOMMBER_Row, applied to the EMAATTBER
            ''' child table.
            ''' </summary>
            Public ReadOnly Property EMAATTBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As EMAATTBERView.EMAATTBERTable.EMAATTBERRow
                Get
                    Dim result As EMAATTBERView.EMAATTBERTable.EMAATTBERRow
                    Dim tbl As EMAATTBERView.EMAATTBERTable
                    tbl = Me.GetSafeChildTableProperties("EMAATTBER")
                    Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count > rowIndex Then
                        result = rows(rowIndex)
                    ElseIf ensureRow Then
                        Do
                            result = tbl.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            result.IDX = rows.Count
                            tbl.AddRow(result)
                        Loop Until rows.Count > rowIndex
                    Else
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property


            ''' <summary>
            ''' Enumerates this row's EMAATTBER children from the REFPKEY index without creating
            ''' rows.
            ''' </summary>
            ReadOnly Property EMAATTBER_Rows() As IEnumerable(Of EMAATTBERView.EMAATTBERTable.EMAATTBERRow)
                Get
                    Dim tbl As EMAATTBERView.EMAATTBERTable
                    tbl = Me.GetSafeChildTableProperties("EMAATTBER")
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of EMAATTBERView.EMAATTBERTable.EMAATTBERRow)
                End Get
            End Property


            ''' <summary>
            ''' Reads or writes VALUEDB on the positional EMAATTBER child. Only the positional form
            ''' exists here, so every new row is added without an IDDB value.
            ''' </summary>
            Public Property EMAATTEl(ByVal index As Integer) As String
                Get
                    Dim result As EMAATTBERView.EMAATTBERTable.EMAATTBERRow
                    result = Me.EMAATTBER_Row(index)
                    If Not result Is Nothing Then Return result.VALUEDB
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.EMAATTBER_Row(index, True).VALUEDB = Value
                End Set
            End Property


            ''' <summary>
            ''' Positional lookup into EMADESCRIPTIVEFILENAMEBER children, with rowIndex counted
            ''' across all Ids of this parent.
            ''' </summary>
            Public ReadOnly Property EMADESCRIPTIVEFILENAMEBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow
                Get
                    Dim result As EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow
                    Dim tbl As EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable
                    tbl = Me.GetSafeChildTableProperties("EMADESCRIPTIVEFILENAMEBER")
                    Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count > rowIndex Then
                        result = rows(rowIndex)
                    ElseIf ensureRow Then
                        Do
                            result = tbl.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            result.IDX = rows.Count
                            tbl.AddRow(result)
                        Loop Until rows.Count > rowIndex
                    Else
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property


            ''' <summary>
            ''' Id-keyed lookup into EMADESCRIPTIVEFILENAMEBER, built like BESCHRIDBER_Row(Id, ...):
            ''' it narrows by PKEY and Id, selects by skipRows, and may append rows.
            ''' </summary>
            Public ReadOnly Property EMADESCRIPTIVEFILENAMEBER_Row(ByVal Id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow
                Get
                    Dim result As EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow
                    Dim tbl As EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable
                    tbl = Me.GetSafeChildTableProperties("EMADESCRIPTIVEFILENAMEBER")
                    Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn, tbl.IDDBColumn).Rows(Me.PKEY, Id)
                    If rows.Count > skipRows Then
                        result = rows(skipRows)
                    ElseIf ensureRow Then
                        Do
                            result = tbl.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            result.IDX = rows.Count
                            ' The Id is stamped on each appended row so that it is counted in rows
                            ' and the loop can reach skipRows.
                            result.IDDB = Id
                            tbl.AddRow(result)
                        Loop Until rows.Count > skipRows
                    Else
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property


            ''' <summary>
            ''' All EMADESCRIPTIVEFILENAMEBER children of this row, regardless of Id.
            ''' </summary>
            ReadOnly Property EMADESCRIPTIVEFILENAMEBER_Rows() As _
            IEnumerable(Of EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow)
                Get
                    Dim tbl As EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable
                    tbl = Me.GetSafeChildTableProperties("EMADESCRIPTIVEFILENAMEBER")
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow)
                End Get
            End Property


            ''' <summary>
            ''' EMADESCRIPTIVEFILENAMEBER children of this row that carry the given id, read from
            ''' the two-column index.
            ''' </summary>
            ReadOnly Property EMADESCRIPTIVEFILENAMEBER_Rows(ByVal id As String) As _
     IEnumerable(Of EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow)
                Get
                    Dim tbl As EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable
                    tbl = Me.GetSafeChildTableProperties("EMADESCRIPTIVEFILENAMEBER")
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn, tbl.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow)
                End Get
            End Property


            ''' <summary>
            ''' IDDB of the positional EMADESCRIPTIVEFILENAMEBER child. Writing it moves the row
            ''' into another Id group.
            ''' </summary>
            Public Property EMADESCRIPTIVEFILENAMEId(ByVal index As Integer) As String
                Get
                    Dim result = Me.EMADESCRIPTIVEFILENAMEBER_Row(index)
                    If Not result Is Nothing Then Return result.IDDB
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.EMADESCRIPTIVEFILENAMEBER_Row(index, True).IDDB = Value
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB of the EMADESCRIPTIVEFILENAMEBER row found by Id and skipRows. Nothing when
            ''' absent on read, and created on write.
            ''' </summary>
            Public Property EMADESCRIPTIVEFILENAMEEl(ByVal Id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim result As EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow
                    result = Me.EMADESCRIPTIVEFILENAMEBER_Row(Id, skipRows:=skipRows)
                    If Not result Is Nothing Then Return result.VALUEDB
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.EMADESCRIPTIVEFILENAMEBER_Row(Id, True, skipRows).VALUEDB = Value
                End Set
            End Property


            ''' <summary>
            ''' VALUEDB by overall position among EMADESCRIPTIVEFILENAMEBER children. The setter can
            ''' append rows that have no Id.
            ''' </summary>
            Public Property EMADESCRIPTIVEFILENAMEEl(ByVal index As Integer) As String
                Get
                    Dim result As EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow
                    result = Me.EMADESCRIPTIVEFILENAMEBER_Row(index)
                    If Not result Is Nothing Then Return result.VALUEDB
                    Return Nothing
                End Get
                Set(ByVal Value As String)
                    Me.EMADESCRIPTIVEFILENAMEBER_Row(index, True).VALUEDB = Value
                End Set
            End Property


            ''' <summary>
            ''' Same positional lookup and append loop as BV_KOMMBER_Row, applied to the FEGRU child
            ''' table.
            ''' </summary>
            Public ReadOnly Property FEGRU_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
                Get
                    Dim result As FEGRUView.FEGRUTable.FEGRURow
                    Dim tbl As FEGRUView.FEGRUTable
                    tbl = Me.GetSafeChildTableProperties("FEGRU")
                    Dim rows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count > rowIndex Then
                        result = rows(rowIndex)
                    ElseIf ensureRow Then
                        Do
                            result = tbl.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            result.IDX = rows.Count
                            tbl.AddRow(result)
                        Loop Until rows.Count > rowIndex
                    Else
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property


            ''' <summary>
            ''' Enumerates this row's FEGRU children from the REFPKEY index without creating any.
            ''' </summary>
            ReadOnly Property FEGRU_Rows() As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                Get
                    Dim tbl As FEGRUView.FEGRUTable
                    tbl = Me.GetSafeChildTableProperties("FEGRU")
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                End Get
            End Property

        End Class
    End Class
End Class
End Namespace
