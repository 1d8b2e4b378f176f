' Gives each address row typed access to its child lookup rows, each found by name through
' GetSafeChildTableProperties and an index on the child's REFPKEY column matched against this
' row's PKEY. Single-value lookups such as LANDSL or STATUS are created on demand: their _Row
' getter adds an empty child row when none exists, so even a plain read can add a row to a child
' table. Their string properties write VALUEDB and VALUE together on change and read them back
' separately, with the _DESC variants returning VALUE. The FEGRUBER and MUFUIDBER children can be
' many per address and are reached by position or by Id; their setters pad the child table with
' new rows up to the requested position.
Imports ObroFen.Data
Imports ObroFen.Data.ComputedColumns
Imports ObroFen.Data.ComputedFks
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.ADRS
    Partial Public Class ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class ADRSTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class ADRSRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Returns the single USERDATZUIDBER child of this row, creating it when missing.
                ''' The REFPKEY index yields every child whose REFPKEY equals Me.PKEY; when there
                ''' are several, only the first in that list is used. A new row gets a 32-digit hex
                ''' key from Guid.ToString("N") and this row's PKEY as REFPKEY. It is added to the
                ''' table before being returned, so the next call finds it through the index instead
                ''' of making another.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' DirectCast throws at run time if the table registered under this name is
                        ' not a USERDATZUIDBERTable, so the name and the cast type must stay in
                        ' step.
                        Dim table = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim match = table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY)
                        If match.Count = 0 Then
                            Dim row = DirectCast(table.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' Because the row is added here rather than left detached, reading
                            ' Author or Author_DESC on an address without this child leaves an
                            ' empty child row in the table.
                            table.AddRow(row)
                            Return row
                        Else
                            Return DirectCast(match(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        End If
                    End Get
                End Property
                'DFT [Author] USERDATZUIDBER DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public Property Author As String
                    Get
                        ' Reading goes through USERDATZUIDBER_Row, so a missing child never yields
                        ' Nothing from a null row; one is created instead and its VALUEDB,
                        ' whatever a new row starts with, is returned.
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set
                        Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
                        ' Writes happen only when Compare.String reports the stored VALUEDB and
                        ' the new value as different, so assigning the current value leaves the
                        ' row untouched. Both columns receive the same text, so Author_DESC
                        ' matches Author right after a change.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                'DFTD [Author] USERDATZUIDBER DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public ReadOnly Property Author_DESC As String
                    Get
                        ' Returns VALUE rather than VALUEDB; it equals Author after the setter has
                        ' written both, and can differ when VALUE was filled in by other means.
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same create-on-read pattern as USERDATZUIDBER_Row, applied to the
                ''' USERDATAENIDBER child that backs LastModifiedBy; reading the first match or
                ''' adding a keyed empty row works identically.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim match = table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY)
                        If match.Count = 0 Then
                            Dim row = DirectCast(table.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            table.AddRow(row)
                            Return row
                        Else
                            Return DirectCast(match(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        End If
                    End Get
                End Property
                'DFT [LastModifiedBy] USERDATAENIDBER DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public Property LastModifiedBy As String
                    Get
                        ' May add an empty USERDATAENIDBER row as a side effect of the read,
                        ' through USERDATAENIDBER_Row.
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set
                        Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
                        ' Skipping the write when the value is unchanged leaves the child row as
                        ' it was; otherwise VALUEDB and VALUE are set together.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                'DFTD [LastModifiedBy] USERDATAENIDBER DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        ' Description side of LastModifiedBy, read from VALUE of the same child
                        ' row.
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property


                ''' <summary>
                ''' Positional access to the FEGRUBER children, of which an address may have many.
                ''' rowIndex counts into the list the REFPKEY index returns, in that list's order.
                ''' When fewer than rowIndex + 1 rows exist, the result is Nothing unless ensureRow
                ''' is True; then rows are appended until the position exists and the last appended
                ''' row is returned.
                ''' </summary>
                Public ReadOnly Property FEGRUBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FEGRUBERView.FEGRUBERTable.FEGRUBERRow
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("FEGRUBER"), FEGRUBERView.FEGRUBERTable)
                        Dim match = table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY)
                        If match.Count > rowIndex Then
                            Return DirectCast(match(rowIndex), FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
                        ElseIf ensureRow Then
                            Dim row As FEGRUBERView.FEGRUBERTable.FEGRUBERRow
                            ' Each pass stamps IDX with the count before the add and re-reads
                            ' match.Count afterwards, so the loop relies on the index's row list
                            ' growing as AddRow inserts rows. Example: with 1 existing child and
                            ' rowIndex 3, rows with IDX 1, 2 and 3 are added and the IDX 3 row is
                            ' returned.
                            Do
                                row = DirectCast(table.NewRow(), FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                ' IDX records the position the new row takes in this parent's
                                ' list; padding rows carry only PKEY, REFPKEY and IDX.
                                row.IDX = match.Count
                                table.AddRow(row)
                            Loop While match.Count <= rowIndex
                            Return row
                        Else
                            ' A missing position without ensureRow is not an error; callers get
                            ' Nothing and must handle it, as FEGRUEl does with the ?. operator.
                            Return Nothing
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Every FEGRUBER child of this row, typed through AsEnumerable; unlike the
                ''' single-value lookups, reading this never adds a row.
                ''' </summary>
                Public ReadOnly Property FEGRUBER_Rows As IEnumerable(Of FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("FEGRUBER"), FEGRUBERView.FEGRUBERTable)
                        Return table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
                    End Get
                End Property
                'DFT [FEGRUEl] FEGRUBER DFNAMEDB=VALUEDB DFNAME=VALUEDB FNAMEDB=VALUEDB FNAME=VALUEDB
                Public Property FEGRUEl(index As Integer) As String
                    Get
                        ' No ensureRow is passed, so reading a position past the end returns
                        ' Nothing rather than creating rows.
                        Dim row = Me.FEGRUBER_Row(index)
                        Return row?.VALUEDB
                    End Get
                    Set
                        ' The setter forces the row into existence, so assigning FEGRUEl(2) on an
                        ' address with no FEGRUBER children creates three rows, and only the third
                        ' gets the value. Only VALUEDB is written, with no change comparison,
                        ' unlike the single-value setters.
                        Me.FEGRUBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Positional MUFUIDBER lookup working like FEGRUBER_Row: it counts over all
                ''' children of this row regardless of their IDDB, and pads with new rows only when
                ''' ensureRow is True. Padding rows made here get no IDDB.
                ''' </summary>
                Public ReadOnly Property MUFUIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("MUFUIDBER"), MUFUIDBERView.MUFUIDBERTable)
                        Dim match = table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY)
                        If match.Count > rowIndex Then
                            Return DirectCast(match(rowIndex), MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
                        ElseIf ensureRow Then
                            Dim row As MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow
                            Do
                                row = DirectCast(table.NewRow(), MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                row.IDX = match.Count
                                table.AddRow(row)
                            Loop While match.Count <= rowIndex
                            Return row
                        Else
                            Return Nothing
                        End If
                    End Get
                End Property

                'DFTI MUFUIDBER INAME=Id IDXNAME=Id IDXNAMEDB=IDDB IDXFNAME=Id IDXFNAMEDB=IDDB FNAME=VALUE FNAMEDB=VALUEDB
                Public ReadOnly Property MUFUIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow
                    Get
                        ' Looks up MUFUIDBER children by this row's PKEY and an Id together,
                        ' through a two-column index on REFPKEY and IDDB. skipRows picks the nth
                        ' row carrying that Id, so several rows may share one Id under the same
                        ' address; skipRows 0 means the first.
                        Dim table = DirectCast(GetSafeChildTableProperties("MUFUIDBER"), MUFUIDBERView.MUFUIDBERTable)
                        Dim match = table.IndexContainer.GetIndex({table.REFPKEYColumn, table.IDDBColumn}).Rows(Me.PKEY, id)
                        If match.Count > skipRows Then
                            Return DirectCast(match(skipRows), MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
                        ElseIf ensureRow Then
                            Dim row As MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow
                            ' Rows made here get IDDB set to id, so they join the same index
                            ' group; IDX comes from match.Count, the number of rows with this Id,
                            ' not all children of the address. Example: with no rows for Id "A"
                            ' and skipRows 1, two rows with IDDB "A" and IDX 0 and 1 are added and
                            ' the second is returned.
                            Do
                                row = DirectCast(table.NewRow(), MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                row.IDX = match.Count
                                row.IDDB = id
                                table.AddRow(row)
                            Loop While match.Count <= skipRows
                            Return row
                        Else
                            Return Nothing
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' All MUFUIDBER children of this row, whatever their IDDB; reading adds no rows.
                ''' </summary>
                Public ReadOnly Property MUFUIDBER_Rows As IEnumerable(Of MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("MUFUIDBER"), MUFUIDBERView.MUFUIDBERTable)
                        Return table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
                    End Get
                End Property

                'DFTI [MUFU] MUFUIDBER INAME=Id IDXNAME=Id IDXNAMEDB=IDDB IDXFNAME=Id IDXFNAMEDB=IDDB FNAME=VALUE FNAMEDB=VALUEDB
                Public ReadOnly Property MUFUIDBER_Rows(id As String) As IEnumerable(Of MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("MUFUIDBER"), MUFUIDBERView.MUFUIDBERTable)

                        ' Restricts the set to children whose IDDB equals id, using the same
                        ' two-column index as the Id-based row lookup; an unknown Id gives an
                        ' empty sequence.
                        Return table.IndexContainer.GetIndex({table.REFPKEYColumn, table.IDDBColumn}).Rows(Me.PKEY, id).AsEnumerable(Of MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
                    End Get
                End Property

                Public Property MUFUId(index As Integer) As String
                    Get
                        ' Reads the Id of the row at a position over all MUFUIDBER children;
                        ' Nothing when no row is there.
                        Return Me.MUFUIDBER_Row(index)?.IDDB
                    End Get
                    Set
                        ' Assigning creates missing rows up to index, then overwrites that row's
                        ' IDDB.
                        Me.MUFUIDBER_Row(index, True).IDDB = value
                    End Set
                End Property
                'DFTI [MUFUEl] MUFUIDBER INAME=Id IDXNAME=Id IDXNAMEDB=IDDB IDXFNAME=Id IDXFNAMEDB=IDDB FNAME=VALUE FNAMEDB=VALUEDB
                Public Property MUFUEl(id As String, Optional skipRows As Integer = 0) As String
                    Get
                        ' skipRows is passed by name so ensureRow keeps its default of False and a
                        ' read never adds rows.
                        Dim row = Me.MUFUIDBER_Row(id, skipRows:=skipRows)
                        Return row?.VALUEDB
                    End Get
                    Set
                        ' Passing True makes writes create rows: MUFUEl("A", 1) with no "A" rows
                        ' creates two rows with IDDB "A" and puts the value in the second.
                        Me.MUFUIDBER_Row(id, True, skipRows:=skipRows).VALUEDB = value
                    End Set
                End Property
                'DFT [MUFUEl] MUFUIDBER DFNAMEDB=VALUEDB DFNAME=VALUEDB FNAMEDB=VALUEDB FNAME=VALUEDB
                Public Property MUFUEl(index As Integer) As String
                    Get
                        ' This Integer overload works by position over all MUFUIDBER children; a
                        ' String argument selects the Id-based overload, so MUFUEl(0) and
                        ' MUFUEl("0") resolve to different lookups and need not reach the same
                        ' row.
                        Dim row = Me.MUFUIDBER_Row(index)
                        Return row?.VALUEDB
                    End Get
                    Set
                        ' Pads like FEGRUEl's setter; padded rows get neither IDDB nor VALUEDB,
                        ' only the row at index receives the value.
                        Me.MUFUIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property
                ''' <summary>
                ''' Create-on-read lookup for the LANDSL child, built the same way as
                ''' USERDATZUIDBER_Row: first match by REFPKEY, or a new keyed row added to the
                ''' table.
                ''' </summary>
                Public ReadOnly Property LANDSL_Row As LANDSLTable.LANDSLRow
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("LANDSL"), LANDSLTable)
                        Dim match = table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY)
                        If match.Count = 0 Then
                            Dim row = DirectCast(table.NewRow(), LANDSLTable.LANDSLRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            table.AddRow(row)
                            Return row
                        Else
                            Return DirectCast(match(0), LANDSLTable.LANDSLRow)
                        End If
                    End Get
                End Property
                'DFT [LANDSL] LANDSL DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public Property LANDSL As String
                    Get
                        ' Like the other single-value getters, this can add an empty LANDSL row
                        ' when read.
                        Return Me.LANDSL_Row.VALUEDB
                    End Get
                    Set
                        Dim row As LANDSLTable.LANDSLRow = Me.LANDSL_Row
                        ' Besides copying the value into VALUEDB and VALUE, a change clears VALUE1
                        ' and VALUE2, so no content from the previous value stays in those
                        ' columns; an unchanged value leaves them as they are.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                            row.VALUE1 = Nothing
                            row.VALUE2 = Nothing
                        End If
                    End Set
                End Property
                'DFTD [LANDSL] LANDSL DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public ReadOnly Property LANDSL_DESC As String
                    Get
                        ' Text from VALUE of the LANDSL row, equal to LANDSL after a change made
                        ' through the setter.
                        Return Me.LANDSL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Create-on-read lookup for the PERSART child; a missing row is added with a fresh
                ''' key and this row's PKEY as REFPKEY.
                ''' </summary>
                Public ReadOnly Property PERSART_Row As PERSARTTable.PERSARTRow
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("PERSART"), PERSARTTable)
                        Dim match = table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY)
                        If match.Count = 0 Then
                            Dim row = DirectCast(table.NewRow(), PERSARTTable.PERSARTRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            table.AddRow(row)
                            Return row
                        Else
                            Return DirectCast(match(0), PERSARTTable.PERSARTRow)
                        End If
                    End Get
                End Property
                'DFT [PERSART] PERSART DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public Property PERSART As String
                    Get
                        ' Reading can add an empty PERSART row through PERSART_Row.
                        Return Me.PERSART_Row.VALUEDB
                    End Get
                    Set
                        Dim row As PERSARTTable.PERSARTRow = Me.PERSART_Row
                        ' Only VALUEDB and VALUE are written; unlike LANDSL, STATUS and the other
                        ' lookups that reset VALUE1 and up, this setter clears no further columns.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                'DFTD [PERSART] PERSART DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public ReadOnly Property PERSART_DESC As String
                    Get
                        ' Description side of PERSART, read from VALUE.
                        Return Me.PERSART_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Create-on-read lookup for the STATUS child, returning the first REFPKEY match or
                ''' a newly added row.
                ''' </summary>
                Public ReadOnly Property STATUS_Row As STATUSTable.STATUSRow
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("STATUS"), STATUSTable)
                        Dim match = table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY)
                        If match.Count = 0 Then
                            Dim row = DirectCast(table.NewRow(), STATUSTable.STATUSRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            table.AddRow(row)
                            Return row
                        Else
                            Return DirectCast(match(0), STATUSTable.STATUSRow)
                        End If
                    End Get
                End Property
                'DFT [STATUS] STATUS DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public Property STATUS As String
                    Get
                        ' Returns VALUEDB of the STATUS row, creating the row first when the
                        ' address has none.
                        Return Me.STATUS_Row.VALUEDB
                    End Get
                    Set
                        Dim row As STATUSTable.STATUSRow = Me.STATUS_Row
                        ' A change also sets VALUE1 through VALUE5 to Nothing, the same reset
                        ' GESCHLECHT, BANREDE, BABREDE and NUMERUS perform; Compare.String
                        ' deciding the values are equal skips all of it.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                            row.VALUE1 = Nothing
                            row.VALUE2 = Nothing
                            row.VALUE3 = Nothing
                            row.VALUE4 = Nothing
                            row.VALUE5 = Nothing
                        End If
                    End Set
                End Property
                'DFTD [STATUS] STATUS DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public ReadOnly Property STATUS_DESC As String
                    Get
                        ' Description side of STATUS, read from VALUE.
                        Return Me.STATUS_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Create-on-read lookup for the SPRSL child, same steps as the other single-value
                ''' lookups.
                ''' </summary>
                Public ReadOnly Property SPRSL_Row As SPRSLTable.SPRSLRow
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("SPRSL"), SPRSLTable)
                        Dim match = table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY)
                        If match.Count = 0 Then
                            Dim row = DirectCast(table.NewRow(), SPRSLTable.SPRSLRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            table.AddRow(row)
                            Return row
                        Else
                            Return DirectCast(match(0), SPRSLTable.SPRSLRow)
                        End If
                    End Get
                End Property
                'DFT [SPRSL] SPRSL DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public Property SPRSL As String
                    Get
                        ' Returns VALUEDB of the SPRSL row; a first read on an address without one
                        ' adds it.
                        Return Me.SPRSL_Row.VALUEDB
                    End Get
                    Set
                        Dim row As SPRSLTable.SPRSLRow = Me.SPRSL_Row
                        ' Writes VALUEDB and VALUE only when the value changes; no extra columns
                        ' are cleared here.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                'DFTD [SPRSL] SPRSL DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public ReadOnly Property SPRSL_DESC As String
                    Get
                        ' Description side of SPRSL, read from VALUE.
                        Return Me.SPRSL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Create-on-read lookup for the ANSVOR child; when several children match, the
                ''' first is used.
                ''' </summary>
                Public ReadOnly Property ANSVOR_Row As ANSVORTable.ANSVORRow
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("ANSVOR"), ANSVORTable)
                        Dim match = table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY)
                        If match.Count = 0 Then
                            Dim row = DirectCast(table.NewRow(), ANSVORTable.ANSVORRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            table.AddRow(row)
                            Return row
                        Else
                            Return DirectCast(match(0), ANSVORTable.ANSVORRow)
                        End If
                    End Get
                End Property
                'DFT [ANSVOR] ANSVOR DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public Property ANSVOR As String
                    Get
                        ' Returns VALUEDB of the ANSVOR row, creating the row if needed.
                        Return Me.ANSVOR_Row.VALUEDB
                    End Get
                    Set
                        Dim row As ANSVORTable.ANSVORRow = Me.ANSVOR_Row
                        ' Change-only write of VALUEDB and VALUE, with no further columns reset.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                'DFTD [ANSVOR] ANSVOR DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public ReadOnly Property ANSVOR_DESC As String
                    Get
                        ' Description side of ANSVOR, read from VALUE.
                        Return Me.ANSVOR_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Create-on-read lookup for the GESCHLECHT child, adding a keyed empty row when
                ''' none exists.
                ''' </summary>
                Public ReadOnly Property GESCHLECHT_Row As GESCHLECHTTable.GESCHLECHTRow
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("GESCHLECHT"), GESCHLECHTTable)
                        Dim match = table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY)
                        If match.Count = 0 Then
                            Dim row = DirectCast(table.NewRow(), GESCHLECHTTable.GESCHLECHTRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            table.AddRow(row)
                            Return row
                        Else
                            Return DirectCast(match(0), GESCHLECHTTable.GESCHLECHTRow)
                        End If
                    End Get
                End Property
                'DFT [GESCHLECHT] GESCHLECHT DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public Property GESCHLECHT As String
                    Get
                        ' Returns VALUEDB of the GESCHLECHT row; reading can add the row.
                        Return Me.GESCHLECHT_Row.VALUEDB
                    End Get
                    Set
                        Dim row As GESCHLECHTTable.GESCHLECHTRow = Me.GESCHLECHT_Row
                        ' A change writes the value to VALUEDB and VALUE and clears VALUE1 through
                        ' VALUE5, so only the new value remains on the row.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                            row.VALUE1 = Nothing
                            row.VALUE2 = Nothing
                            row.VALUE3 = Nothing
                            row.VALUE4 = Nothing
                            row.VALUE5 = Nothing
                        End If
                    End Set
                End Property
                'DFTD [GESCHLECHT] GESCHLECHT DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public ReadOnly Property GESCHLECHT_DESC As String
                    Get
                        ' Description side of GESCHLECHT, read from VALUE.
                        Return Me.GESCHLECHT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Create-on-read lookup for the BULA child, following the same index-then-create
                ''' steps.
                ''' </summary>
                Public ReadOnly Property BULA_Row As BULATable.BULARow
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("BULA"), BULATable)
                        Dim match = table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY)
                        If match.Count = 0 Then
                            Dim row = DirectCast(table.NewRow(), BULATable.BULARow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            table.AddRow(row)
                            Return row
                        Else
                            Return DirectCast(match(0), BULATable.BULARow)
                        End If
                    End Get
                End Property
                'DFT [BULA] BULA DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public Property BULA As String
                    Get
                        ' Returns VALUEDB of the BULA row, creating the row when the address has
                        ' none.
                        Return Me.BULA_Row.VALUEDB
                    End Get
                    Set
                        Dim row As BULATable.BULARow = Me.BULA_Row
                        ' On change, VALUEDB and VALUE get the new value and VALUE1 alone is
                        ' cleared, a narrower reset than LANDSL or STATUS.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                            row.VALUE1 = Nothing
                        End If
                    End Set
                End Property
                'DFTD [BULA] BULA DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public ReadOnly Property BULA_DESC As String
                    Get
                        ' Description side of BULA, read from VALUE.
                        Return Me.BULA_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Create-on-read lookup for the BANREDE child; the new row is keyed with Guid "N"
                ''' format and linked by REFPKEY.
                ''' </summary>
                Public ReadOnly Property BANREDE_Row As BANREDETable.BANREDERow
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("BANREDE"), BANREDETable)
                        Dim match = table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY)
                        If match.Count = 0 Then
                            Dim row = DirectCast(table.NewRow(), BANREDETable.BANREDERow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            table.AddRow(row)
                            Return row
                        Else
                            Return DirectCast(match(0), BANREDETable.BANREDERow)
                        End If
                    End Get
                End Property
                'DFT [BANREDE] BANREDE DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public Property BANREDE As String
                    Get
                        ' Returns VALUEDB of the BANREDE row; a read can add the row.
                        Return Me.BANREDE_Row.VALUEDB
                    End Get
                    Set
                        Dim row As BANREDETable.BANREDERow = Me.BANREDE_Row
                        ' Change-only write that also clears VALUE1 through VALUE5, matching the
                        ' STATUS reset.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                            row.VALUE1 = Nothing
                            row.VALUE2 = Nothing
                            row.VALUE3 = Nothing
                            row.VALUE4 = Nothing
                            row.VALUE5 = Nothing
                        End If
                    End Set
                End Property
                'DFTD [BANREDE] BANREDE DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public ReadOnly Property BANREDE_DESC As String
                    Get
                        ' Description side of BANREDE, read from VALUE.
                        Return Me.BANREDE_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Create-on-read lookup for the BABREDE child, kept separate from BANREDE though
                ''' built identically.
                ''' </summary>
                Public ReadOnly Property BABREDE_Row As BABREDETable.BABREDERow
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("BABREDE"), BABREDETable)
                        Dim match = table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY)
                        If match.Count = 0 Then
                            Dim row = DirectCast(table.NewRow(), BABREDETable.BABREDERow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            table.AddRow(row)
                            Return row
                        Else
                            Return DirectCast(match(0), BABREDETable.BABREDERow)
                        End If
                    End Get
                End Property
                'DFT [BABREDE] BABREDE DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public Property BABREDE As String
                    Get
                        ' Returns VALUEDB of the BABREDE row, creating the row first if needed.
                        Return Me.BABREDE_Row.VALUEDB
                    End Get
                    Set
                        Dim row As BABREDETable.BABREDERow = Me.BABREDE_Row
                        ' A change writes VALUEDB and VALUE and clears VALUE1 through VALUE5;
                        ' equal values leave every column untouched.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                            row.VALUE1 = Nothing
                            row.VALUE2 = Nothing
                            row.VALUE3 = Nothing
                            row.VALUE4 = Nothing
                            row.VALUE5 = Nothing
                        End If
                    End Set
                End Property
                'DFTD [BABREDE] BABREDE DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public ReadOnly Property BABREDE_DESC As String
                    Get
                        ' Description side of BABREDE, read from VALUE.
                        Return Me.BABREDE_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Create-on-read lookup for the NUMERUS child, returning the first REFPKEY match
                ''' or a new row.
                ''' </summary>
                Public ReadOnly Property NUMERUS_Row As NUMERUSTable.NUMERUSRow
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("NUMERUS"), NUMERUSTable)
                        Dim match = table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY)
                        If match.Count = 0 Then
                            Dim row = DirectCast(table.NewRow(), NUMERUSTable.NUMERUSRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            table.AddRow(row)
                            Return row
                        Else
                            Return DirectCast(match(0), NUMERUSTable.NUMERUSRow)
                        End If
                    End Get
                End Property
                'DFT [NUMERUS] NUMERUS DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public Property NUMERUS As String
                    Get
                        ' Returns VALUEDB of the NUMERUS row; reading can add the row.
                        Return Me.NUMERUS_Row.VALUEDB
                    End Get
                    Set
                        Dim row As NUMERUSTable.NUMERUSRow = Me.NUMERUS_Row
                        ' Same five-column reset as STATUS, applied only when Compare.String finds
                        ' the values different.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                            row.VALUE1 = Nothing
                            row.VALUE2 = Nothing
                            row.VALUE3 = Nothing
                            row.VALUE4 = Nothing
                            row.VALUE5 = Nothing
                        End If
                    End Set
                End Property
                'DFTD [NUMERUS] NUMERUS DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public ReadOnly Property NUMERUS_DESC As String
                    Get
                        ' Description side of NUMERUS, read from VALUE.
                        Return Me.NUMERUS_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Create-on-read lookup for the NATSL child; the row is added to the table so
                ''' later reads find it.
                ''' </summary>
                Public ReadOnly Property NATSL_Row As NATSLTable.NATSLRow
                    Get
                        Dim table = DirectCast(GetSafeChildTableProperties("NATSL"), NATSLTable)
                        Dim match = table.IndexContainer.GetIndex({table.REFPKEYColumn}).Rows(Me.PKEY)
                        If match.Count = 0 Then
                            Dim row = DirectCast(table.NewRow(), NATSLTable.NATSLRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            table.AddRow(row)
                            Return row
                        Else
                            Return DirectCast(match(0), NATSLTable.NATSLRow)
                        End If
                    End Get
                End Property
                'DFT [NATSL] NATSL DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public Property NATSL As String
                    Get
                        ' Returns VALUEDB of the NATSL row, creating the row when the address has
                        ' none.
                        Return Me.NATSL_Row.VALUEDB
                    End Get
                    Set
                        Dim row As NATSLTable.NATSLRow = Me.NATSL_Row
                        ' On change, VALUEDB and VALUE get the new value and VALUE1 and VALUE2 are
                        ' cleared, the same reset as LANDSL.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                            row.VALUE1 = Nothing
                            row.VALUE2 = Nothing
                        End If
                    End Set
                End Property
                'DFTD [NATSL] NATSL DFNAMEDB=VALUEDB DFNAME=VALUE FNAMEDB=VALUEDB FNAME=VALUE
                Public ReadOnly Property NATSL_DESC As String
                    Get
                        ' Description side of NATSL, read from VALUE of the same row.
                        Return Me.NATSL_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

    End Class
End Namespace
