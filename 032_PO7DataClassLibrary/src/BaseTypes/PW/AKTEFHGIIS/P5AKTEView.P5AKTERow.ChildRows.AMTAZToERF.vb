' Adds to each P5AKTE row accessors for seven child tables, whose rows point back to it through
' REFPKEY holding this row's PKEY. Each child table gets the same three kinds of member: a
' positional row getter that can grow the child table on demand, an enumerator over all linked
' rows, and El string properties that read or write one column of the row at a given position.
' Reads go through the child table's REFPKEY index and never add rows. Writes call the row getter
' with ensureRow set, so assigning at a position first creates every missing row up to it. Every
' lookup keys on the current PKEY, so PKEY must be set before children are added, and children
' stay linked to the PKEY they were created with.
Namespace BaseTypes.PW.AKTEFHGIIS
Partial Public Class P5AKTEView
    Inherits ObroFen.Data.Specialized.ModelView


    Partial Public Class P5AKTETable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class P5AKTERow
            Inherits ObroFen.Data.ModelRow


            ' BV_AMTAZIDBER
            Public ReadOnly Property BV_AMTAZIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow
                Get
                    ' Fetches the child table registered under BV_AMTAZIDBER and takes the rows
                    ' its REFPKEY index holds for this row's PKEY; rowIndex is a position within
                    ' that collection, not a lookup on the IDX column.
                    Dim subTable As BV_AMTAZIDBERView.BV_AMTAZIDBERTable = Me.GetSafeChildTableProperties("BV_AMTAZIDBER"), Rows = subTable.IndexContainer.GetIndex(subTable.REFPKEYColumn).Rows(Me.PKEY)
                    ' An existing row always wins: when the position is already filled it is
                    ' returned whatever ensureRow says, so a write through the El setters updates
                    ' that row instead of replacing it.
                    If Rows.Count > rowIndex Then
                        Return Rows(rowIndex)
                    ElseIf ensureRow = True Then
                        ' Keeps the most recently appended row so it can be returned after the
                        ' loop; the loop runs at least once here because Rows.Count <= rowIndex is
                        ' already known.
                        Dim Row As BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow = Nothing
                        ' Appends one row per pass until the position exists; the loop ends only
                        ' because AddRow makes each new row appear in Rows, the same index
                        ' collection read above. Example: with 1 linked row and rowIndex 3, three
                        ' rows are added with IDX 1, 2 and 3, and Rows.Count ends at 4.
                        Do While Rows.Count <= rowIndex
                            Row = subTable.NewRow
                            ' Each new child gets its own primary key, a fresh GUID in N format,
                            ' which is 32 hex digits without hyphens.
                            Row.PKEY = Guid.NewGuid().ToString("N")
                            ' REFPKEY is the column the index is built on, so setting it to this
                            ' row's PKEY before AddRow is what files the new row under this
                            ' parent.
                            Row.REFPKEY = Me.PKEY
                            ' IDX takes the count before this row is added, so the first child of
                            ' an empty parent gets IDX 0 and each later append gets the next
                            ' number.
                            Row.IDX = Rows.Count
                            subTable.AddRow(Row)
                        Loop
                        ' The last row appended sits at position rowIndex; the rows added before
                        ' it keep whatever NewRow gave them apart from PKEY, REFPKEY and IDX.
                        Return Row
                    End If


                    ' Reached only when the position is missing and ensureRow is False, so plain
                    ' reads report absence as Nothing and never change the child table.
                    Return Nothing

                End Get
            End Property

            ''' <summary>
            ''' Enumerates every BV_AMTAZIDBER row linked to this row through the same REFPKEY index
            ''' lookup as BV_AMTAZIDBER_Row, typed through AsEnumerable; it never creates rows.
            ''' </summary>
            Public ReadOnly Property BV_AMTAZIDBER_Rows() As IEnumerable(Of BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow)
                Get
                    Dim subTable As BV_AMTAZIDBERView.BV_AMTAZIDBERTable = Me.GetSafeChildTableProperties("BV_AMTAZIDBER")
                    Dim Rows = subTable.IndexContainer.GetIndex(subTable.REFPKEYColumn).Rows(Me.PKEY)
                    Return Rows.AsEnumerable(Of BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' AMTAZEl and AMTAZDTEl with the same index address the same child row, so both
            ''' columns of one entry are filled by using one index for both.
            ''' </summary>
            Public Property AMTAZEl(ByVal index As Integer) As String
                Get
                    ' Called without ensureRow, so a read past the end returns Nothing; a row
                    ' whose AMTAZ holds Nothing reads the same as a missing row.
                    Dim row = BV_AMTAZIDBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.AMTAZ
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    ' Writing forces the row into existence first: setting index 2 on a parent
                    ' with no children creates rows at positions 0, 1 and 2 and sets AMTAZ only on
                    ' the last. Assigning Nothing still creates those rows.
                    BV_AMTAZIDBER_Row(index, True).AMTAZ = value
                End Set
            End Property
            ''' <summary>
            ''' Reads and writes the AMTAZDT column of the row that AMTAZEl uses at the same index,
            ''' with the same read-never-creates and write-creates rules.
            ''' </summary>
            Public Property AMTAZDTEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_AMTAZIDBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.AMTAZDT
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_AMTAZIDBER_Row(index, True).AMTAZDT = value
                End Set
            End Property

            ' BV_BENLNDBER
            Public ReadOnly Property BV_BENLNDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow
                Get
                    ' Same lookup as BV_AMTAZIDBER_Row, run against the BV_BENLNDBER child table
                    ' and its REFPKEY index for this row's PKEY.
                    Dim subTable As BV_BENLNDBERView.BV_BENLNDBERTable = Me.GetSafeChildTableProperties("BV_BENLNDBER"), Rows = subTable.IndexContainer.GetIndex(subTable.REFPKEYColumn).Rows(Me.PKEY)
                    If Rows.Count > rowIndex Then
                        Return Rows(rowIndex)
                    ElseIf ensureRow = True Then
                        Dim Row As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow = Nothing
                        ' Grows BV_BENLNDBER with linked rows until rowIndex is covered; each pass
                        ' relies on AddRow enlarging Rows, and IDX takes the count before each
                        ' add.
                        Do While Rows.Count <= rowIndex
                            Row = subTable.NewRow
                            Row.PKEY = Guid.NewGuid().ToString("N")
                            Row.REFPKEY = Me.PKEY
                            Row.IDX = Rows.Count
                            subTable.AddRow(Row)
                        Loop
                        Return Row
                    End If


                    ' Returned for a missing position when ensureRow is False; the El getters
                    ' below depend on this to stay read-only.
                    Return Nothing

                End Get
            End Property

            ''' <summary>
            ''' Lists all BV_BENLNDBER rows linked to this row without adding any.
            ''' </summary>
            Public ReadOnly Property BV_BENLNDBER_Rows() As IEnumerable(Of BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow)
                Get
                    Dim subTable As BV_BENLNDBERView.BV_BENLNDBERTable = Me.GetSafeChildTableProperties("BV_BENLNDBER")
                    Dim Rows = subTable.IndexContainer.GetIndex(subTable.REFPKEYColumn).Rows(Me.PKEY)
                    Return Rows.AsEnumerable(Of BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' BENLNDEl, BENABKOMMEl, BENSTATEl and BEMEl map to columns of the same BV_BENLNDBER
            ''' row at one index, so a single entry spread over them must use one index throughout.
            ''' </summary>
            Public Property BENLNDEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_BENLNDBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.BENLND
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    ' The first assignment at a fresh index creates the row; later assignments to
                    ' sibling columns at that index land on the same row, because the position now
                    ' exists.
                    BV_BENLNDBER_Row(index, True).BENLND = value
                End Set
            End Property
            Public Property BENABKOMMEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_BENLNDBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.BENABKOMM
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_BENLNDBER_Row(index, True).BENABKOMM = value
                End Set
            End Property
            Public Property BENSTATEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_BENLNDBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.BENSTAT
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_BENLNDBER_Row(index, True).BENSTAT = value
                End Set
            End Property
            ''' <summary>
            ''' Follows the same rules as BENLNDEl for the BEM column; reading an index past the end
            ''' gives Nothing and adds nothing.
            ''' </summary>
            Public Property BEMEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_BENLNDBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.BEM
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_BENLNDBER_Row(index, True).BEM = value
                End Set
            End Property

            ' BV_VARFLDIDBER
            Public ReadOnly Property BV_VARFLDIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow
                Get
                    ' Same lookup as the other row getters, against the BV_VARFLDIDBER child table
                    ' keyed by this row's PKEY.
                    Dim subTable As BV_VARFLDIDBERView.BV_VARFLDIDBERTable = Me.GetSafeChildTableProperties("BV_VARFLDIDBER"), Rows = subTable.IndexContainer.GetIndex(subTable.REFPKEYColumn).Rows(Me.PKEY)
                    If Rows.Count > rowIndex Then
                        Return Rows(rowIndex)
                    ElseIf ensureRow = True Then
                        Dim Row As BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow = Nothing
                        ' Appends linked BV_VARFLDIDBER rows with fresh GUID keys until the
                        ' requested position exists.
                        Do While Rows.Count <= rowIndex
                            Row = subTable.NewRow
                            Row.PKEY = Guid.NewGuid().ToString("N")
                            Row.REFPKEY = Me.PKEY
                            Row.IDX = Rows.Count
                            subTable.AddRow(Row)
                        Loop
                        Return Row
                    End If


                    ' Nothing signals a missing position on a read; no row is added.
                    Return Nothing

                End Get
            End Property

            ''' <summary>
            ''' Enumerates the BV_VARFLDIDBER rows linked to this row; the result follows whatever
            ''' the index currently holds, so rows added later through VARFLDEl also show up on a
            ''' new call.
            ''' </summary>
            Public ReadOnly Property BV_VARFLDIDBER_Rows() As IEnumerable(Of BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)
                Get
                    Dim subTable As BV_VARFLDIDBERView.BV_VARFLDIDBERTable = Me.GetSafeChildTableProperties("BV_VARFLDIDBER")
                    Dim Rows = subTable.IndexContainer.GetIndex(subTable.REFPKEYColumn).Rows(Me.PKEY)
                    Return Rows.AsEnumerable(Of BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' VARFLD is the only column exposed for this child table, so one index here
            ''' corresponds to one child row holding one value.
            ''' </summary>
            Public Property VARFLDEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_VARFLDIDBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.VARFLD
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    ' Setting VARFLDEl at index n on a parent with k rows, where n >= k, adds n -
                    ' k + 1 rows and writes the value only into the last one.
                    BV_VARFLDIDBER_Row(index, True).VARFLD = value
                End Set
            End Property

            ' BV_BDMERKIDBER
            Public ReadOnly Property BV_BDMERKIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
                Get
                    ' Same lookup as the other row getters, against the BV_BDMERKIDBER child table
                    ' keyed by this row's PKEY.
                    Dim subTable As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = Me.GetSafeChildTableProperties("BV_BDMERKIDBER"), Rows = subTable.IndexContainer.GetIndex(subTable.REFPKEYColumn).Rows(Me.PKEY)
                    If Rows.Count > rowIndex Then
                        Return Rows(rowIndex)
                    ElseIf ensureRow = True Then
                        Dim Row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Nothing
                        ' Adds BV_BDMERKIDBER rows one at a time until Rows.Count exceeds
                        ' rowIndex.
                        Do While Rows.Count <= rowIndex
                            Row = subTable.NewRow
                            Row.PKEY = Guid.NewGuid().ToString("N")
                            Row.REFPKEY = Me.PKEY
                            Row.IDX = Rows.Count
                            subTable.AddRow(Row)
                        Loop
                        Return Row
                    End If


                    Return Nothing

                End Get
            End Property

            ''' <summary>
            ''' Lists all BV_BDMERKIDBER rows linked to this row without creating any.
            ''' </summary>
            Public ReadOnly Property BV_BDMERKIDBER_Rows() As IEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                Get
                    Dim subTable As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = Me.GetSafeChildTableProperties("BV_BDMERKIDBER")
                    Dim Rows = subTable.IndexContainer.GetIndex(subTable.REFPKEYColumn).Rows(Me.PKEY)
                    Return Rows.AsEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' BDMERKEl, BDMERKDTEl and BDMERKPERSEl share the BV_BDMERKIDBER row at each index, so
            ''' the three values of one entry belong together only when written with the same index.
            ''' </summary>
            Public Property BDMERKEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_BDMERKIDBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.BDMERK
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    ' Writing creates missing rows first, so the getter afterwards finds the row
                    ' and returns the stored value.
                    BV_BDMERKIDBER_Row(index, True).BDMERK = value
                End Set
            End Property
            Public Property BDMERKDTEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_BDMERKIDBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.BDMERKDT
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_BDMERKIDBER_Row(index, True).BDMERKDT = value
                End Set
            End Property
            ''' <summary>
            ''' Maps the BDMERKPERS column of the shared row; reading at an index no setter has
            ''' reached returns Nothing.
            ''' </summary>
            Public Property BDMERKPERSEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_BDMERKIDBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.BDMERKPERS
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_BDMERKIDBER_Row(index, True).BDMERKPERS = value
                End Set
            End Property

            ' BV_ADRSBER
            Public ReadOnly Property BV_ADRSBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow
                Get
                    ' Same lookup as the other row getters, against the BV_ADRSBER child table
                    ' keyed by this row's PKEY.
                    Dim subTable As BV_ADRSBERView.BV_ADRSBERTable = Me.GetSafeChildTableProperties("BV_ADRSBER"), Rows = subTable.IndexContainer.GetIndex(subTable.REFPKEYColumn).Rows(Me.PKEY)
                    If Rows.Count > rowIndex Then
                        Return Rows(rowIndex)
                    ElseIf ensureRow = True Then
                        Dim Row As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = Nothing
                        ' Appends linked BV_ADRSBER rows until the requested position exists,
                        ' giving each a new GUID, this parent's PKEY and the next IDX.
                        Do While Rows.Count <= rowIndex
                            Row = subTable.NewRow
                            Row.PKEY = Guid.NewGuid().ToString("N")
                            Row.REFPKEY = Me.PKEY
                            Row.IDX = Rows.Count
                            subTable.AddRow(Row)
                        Loop
                        Return Row
                    End If


                    Return Nothing

                End Get
            End Property

            ''' <summary>
            ''' Lists all BV_ADRSBER rows linked to this row; no rows are added.
            ''' </summary>
            Public ReadOnly Property BV_ADRSBER_Rows() As IEnumerable(Of BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow)
                Get
                    Dim subTable As BV_ADRSBERView.BV_ADRSBERTable = Me.GetSafeChildTableProperties("BV_ADRSBER")
                    Dim Rows = subTable.IndexContainer.GetIndex(subTable.REFPKEYColumn).Rows(Me.PKEY)
                    Return Rows.AsEnumerable(Of BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' Nine properties, from ADRSEl to RT_ADRSKRZNAMEIDSEl, expose columns of the same
            ''' BV_ADRSBER row per index, so one entry's fields must all be read and written with
            ''' one index.
            ''' </summary>
            Public Property ADRSEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_ADRSBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.ADRS
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    ' The first setter used at a new index creates the row, and the other eight
                    ' then write into that same row.
                    BV_ADRSBER_Row(index, True).ADRS = value
                End Set
            End Property
            Public Property ADRSFKTEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_ADRSBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.ADRSFKT
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_ADRSBER_Row(index, True).ADRSFKT = value
                End Set
            End Property
            Public Property ADRSSZEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_ADRSBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.ADRSSZ
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_ADRSBER_Row(index, True).ADRSSZ = value
                End Set
            End Property
            Public Property ADRSRAEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_ADRSBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.ADRSRA
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_ADRSBER_Row(index, True).ADRSRA = value
                End Set
            End Property
            Public Property ADRSANGEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_ADRSBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.ADRSANG
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_ADRSBER_Row(index, True).ADRSANG = value
                End Set
            End Property
            Public Property ADRSAPEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_ADRSBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.ADRSAP
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_ADRSBER_Row(index, True).ADRSAP = value
                End Set
            End Property
            Public Property ADRSPOSTARTEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_ADRSBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.ADRSPOSTART
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_ADRSBER_Row(index, True).ADRSPOSTART = value
                End Set
            End Property
            Public Property ADRSIDPAEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_ADRSBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.ADRSIDPA
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_ADRSBER_Row(index, True).ADRSIDPA = value
                End Set
            End Property
            ''' <summary>
            ''' RT_ADRSKRZNAMEIDS follows the same per-index rules as the other ADRS columns: reads
            ''' never create, writes create up to the index.
            ''' </summary>
            Public Property RT_ADRSKRZNAMEIDSEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_ADRSBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.RT_ADRSKRZNAMEIDS
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_ADRSBER_Row(index, True).RT_ADRSKRZNAMEIDS = value
                End Set
            End Property

            ' BV_CMERKIDBER
            Public ReadOnly Property BV_CMERKIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow
                Get
                    ' Same lookup as the other row getters, against the BV_CMERKIDBER child table
                    ' keyed by this row's PKEY.
                    Dim subTable As BV_CMERKIDBERView.BV_CMERKIDBERTable = Me.GetSafeChildTableProperties("BV_CMERKIDBER"), Rows = subTable.IndexContainer.GetIndex(subTable.REFPKEYColumn).Rows(Me.PKEY)
                    If Rows.Count > rowIndex Then
                        Return Rows(rowIndex)
                    ElseIf ensureRow = True Then
                        Dim Row As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow = Nothing
                        ' Grows BV_CMERKIDBER until the position exists; every added row is linked
                        ' through REFPKEY so the index lookup finds it on the next pass.
                        Do While Rows.Count <= rowIndex
                            Row = subTable.NewRow
                            Row.PKEY = Guid.NewGuid().ToString("N")
                            Row.REFPKEY = Me.PKEY
                            Row.IDX = Rows.Count
                            subTable.AddRow(Row)
                        Loop
                        Return Row
                    End If


                    Return Nothing

                End Get
            End Property

            ''' <summary>
            ''' Lists all BV_CMERKIDBER rows linked to this row without creating any.
            ''' </summary>
            Public ReadOnly Property BV_CMERKIDBER_Rows() As IEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
                Get
                    Dim subTable As BV_CMERKIDBERView.BV_CMERKIDBERTable = Me.GetSafeChildTableProperties("BV_CMERKIDBER")
                    Dim Rows = subTable.IndexContainer.GetIndex(subTable.REFPKEYColumn).Rows(Me.PKEY)
                    Return Rows.AsEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' CMERKEl and CMERKDTEl address the same BV_CMERKIDBER row for a given index.
            ''' </summary>
            Public Property CMERKEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_CMERKIDBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.CMERK
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    ' Writing at index 0 on a parent without CMERK rows creates exactly one row
                    ' with IDX 0 and sets CMERK on it.
                    BV_CMERKIDBER_Row(index, True).CMERK = value
                End Set
            End Property
            Public Property CMERKDTEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_CMERKIDBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.CMERKDT
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_CMERKIDBER_Row(index, True).CMERKDT = value
                End Set
            End Property

            ' BV_ERFBER
            Public ReadOnly Property BV_ERFBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow
                Get
                    ' Same lookup as the other row getters, against the BV_ERFBER child table
                    ' keyed by this row's PKEY.
                    Dim subTable As BV_ERFBERView.BV_ERFBERTable = Me.GetSafeChildTableProperties("BV_ERFBER"), Rows = subTable.IndexContainer.GetIndex(subTable.REFPKEYColumn).Rows(Me.PKEY)
                    If Rows.Count > rowIndex Then
                        Return Rows(rowIndex)
                    ElseIf ensureRow = True Then
                        Dim Row As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow = Nothing
                        ' Appends BV_ERFBER rows with new keys until Rows.Count is greater than
                        ' rowIndex.
                        Do While Rows.Count <= rowIndex
                            Row = subTable.NewRow
                            Row.PKEY = Guid.NewGuid().ToString("N")
                            Row.REFPKEY = Me.PKEY
                            Row.IDX = Rows.Count
                            subTable.AddRow(Row)
                        Loop
                        Return Row
                    End If


                    Return Nothing

                End Get
            End Property

            ''' <summary>
            ''' Lists all BV_ERFBER rows linked to this row; nothing is created.
            ''' </summary>
            Public ReadOnly Property BV_ERFBER_Rows() As IEnumerable(Of BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow)
                Get
                    Dim subTable As BV_ERFBERView.BV_ERFBERTable = Me.GetSafeChildTableProperties("BV_ERFBER")
                    Dim Rows = subTable.IndexContainer.GetIndex(subTable.REFPKEYColumn).Rows(Me.PKEY)
                    Return Rows.AsEnumerable(Of BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' ERFEl through ERFBETEILEl expose eight columns of one BV_ERFBER row per index, so an
            ''' entry's values stay together only when every property is used with the same index.
            ''' </summary>
            Public Property ERFEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_ERFBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.ERF
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    ' Writing creates the row at the index if needed before setting ERF, so the
                    ' sibling ERF properties then find it.
                    BV_ERFBER_Row(index, True).ERF = value
                End Set
            End Property
            Public Property ERFVIELZW1El(ByVal index As Integer) As String
                Get
                    Dim row = BV_ERFBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.ERFVIELZW1
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_ERFBER_Row(index, True).ERFVIELZW1 = value
                End Set
            End Property
            Public Property ERFVIELZW2El(ByVal index As Integer) As String
                Get
                    Dim row = BV_ERFBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.ERFVIELZW2
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_ERFBER_Row(index, True).ERFVIELZW2 = value
                End Set
            End Property
            ''' <summary>
            ''' ANTFAK1El, ANTFAK2El and ANTFAK3El are three separate columns of the same row, not
            ''' three rows; index picks the row, the property picks the column.
            ''' </summary>
            Public Property ANTFAK1El(ByVal index As Integer) As String
                Get
                    Dim row = BV_ERFBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.ANTFAK1
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_ERFBER_Row(index, True).ANTFAK1 = value
                End Set
            End Property
            Public Property ANTFAK2El(ByVal index As Integer) As String
                Get
                    Dim row = BV_ERFBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.ANTFAK2
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_ERFBER_Row(index, True).ANTFAK2 = value
                End Set
            End Property
            Public Property ANTFAK3El(ByVal index As Integer) As String
                Get
                    Dim row = BV_ERFBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.ANTFAK3
                    End If
                    Return Nothing
                End Get
                Set(ByVal value As String)
                    BV_ERFBER_Row(index, True).ANTFAK3 = value
                End Set
            End Property
            ''' <summary>
            ''' Reading never creates a BV_ERFBER row: it returns Nothing for any index past the end
            ''' of this record's rows. Writing creates any missing rows up to the index first.
            ''' </summary>
            Public Property ERFBETEILEl(ByVal index As Integer) As String
                Get
                    Dim row = BV_ERFBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.ERFBETEIL
                    End If
                    Return Nothing
                End Get
                Set(value As String)
                    ' With three BV_ERFBER rows linked, setting index 5 adds rows with IDX 3, 4
                    ' and 5 and writes ERFBETEIL only into the IDX 5 row.
                    BV_ERFBER_Row(index, True).ERFBETEIL = value
                End Set
            End Property
        End Class

    End Class
End Class
End Namespace
