' Exposes each single-valued child attribute of a K046 row as a flat string property, backed by
' one row in a named child table linked by REFPKEY. Each *_Row getter finds the child table by
' name, looks up rows whose REFPKEY equals this row's PKEY through the table's REFPKEY index, and
' returns the first match or builds, links and adds a new row. The value property reads and writes
' VALUEDB. Its setter also copies the new string into VALUE, which the matching _DESC property
' reads, so any read can add a child row as a side effect. AMTAZIDTable and BEAZUOEL01Table define
' the eight-column layout of such a child table: columns are created in a constructor, registered
' by AddColumns, and then InitClass runs, while typed rows read and write cells through those
' column fields.
Option Strict On
Option Explicit On

Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions
Imports PatConstants
Imports ObroFen.Common

Namespace BaseTypes.P6.K046

    Partial Public Class K046View
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class K046Table
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class K046Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Value of the BEAZUOEL03 child, read from VALUEDB through BEAZUOEL03_Row, so even
                ''' a plain read goes through the child-row lookup and can add a child row when this
                ''' parent has none yet.
                ''' </summary>
                Public Property [BEAZUOEL03] As String
                    Get
                        Dim tmpRow As BEAZUOEL03Table.BEAZUOEL03Row = Me.BEAZUOEL03_Row
                        Return tmpRow.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmpRow As BEAZUOEL03Table.BEAZUOEL03Row = Me.BEAZUOEL03_Row
                        ' The write is skipped when Compare.String reports the stored VALUEDB and
                        ' the new value as equal, so assigning an unchanged value leaves the child
                        ' row untouched.
                        If Not Compare.String(tmpRow.VALUEDB, value) Then
                            ' VALUEDB and VALUE receive the same string, so right after this set
                            ' BEAZUOEL03_DESC returns exactly what was assigned.
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Description counterpart of BEAZUOEL03: it reads VALUE instead of VALUEDB from
                ''' the same child row and, like the value getter, obtains that row through
                ''' BEAZUOEL03_Row.
                ''' </summary>
                Public ReadOnly Property [BEAZUOEL03_DESC] As String
                    Get
                        Dim tmpRow As BEAZUOEL03Table.BEAZUOEL03Row = Me.BEAZUOEL03_Row
                        Return tmpRow.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for this row's single BEAZUOEL04 child. It is the shared
                ''' entry point for BEAZUOEL04 and BEAZUOEL04_DESC, so it never returns Nothing: it
                ''' returns either an existing row linked by REFPKEY or a new one it has just added.
                ''' </summary>
                Public ReadOnly Property [BEAZUOEL04_Row] As BEAZUOEL04Table.BEAZUOEL04Row
                    Get
                        ' The child table is fetched by its name string and cast; if the table
                        ' registered under "BEAZUOEL04" is not a BEAZUOEL04Table, DirectCast
                        ' throws InvalidCastException.
                        Dim col As BEAZUOEL04Table = DirectCast(Me.GetSafeChildTableProperties("BEAZUOEL04"), BEAZUOEL04Table)
                        ' Uses the index on REFPKEYColumn to get every child row whose REFPKEY
                        ' equals this row's PKEY, rather than scanning the whole child table.
                        Dim cols As ModelRowCollection = col.IndexContainer.GetIndex(col.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As BEAZUOEL04Table.BEAZUOEL04Row
                        ' Only the first match is used. If several child rows share this REFPKEY,
                        ' the others are never read or written through these properties.
                        If cols.Count <> 0 Then
                            result = DirectCast(cols.Item(0), BEAZUOEL04Table.BEAZUOEL04Row)
                        Else
                            ' No linked child exists yet, so one is created on demand. For
                            ' example, if this row's PKEY is "K1" and no BEAZUOEL04 row has
                            ' REFPKEY "K1", the new row gets a fresh 32-character hex key and
                            ' REFPKEY "K1" and is then added to the table. Guid format "N" gives
                            ' 32 hex digits with no hyphens.
                            result = DirectCast(col.NewRow(), BEAZUOEL04Table.BEAZUOEL04Row)
                            ' PKEY and REFPKEY are both assigned before AddRow, so the row is
                            ' already keyed and linked to this parent when it enters the table.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            col.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' BEAZUOEL04 value, stored in VALUEDB of the row from BEAZUOEL04_Row. The setter
                ''' writes only on change and keeps VALUE equal to VALUEDB.
                ''' </summary>
                Public Property [BEAZUOEL04] As String
                    Get
                        Dim tmpRow As BEAZUOEL04Table.BEAZUOEL04Row = Me.BEAZUOEL04_Row
                        Return tmpRow.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmpRow As BEAZUOEL04Table.BEAZUOEL04Row = Me.BEAZUOEL04_Row
                        If Not Compare.String(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the BEAZUOEL04 child; reading it can create the child row, just
                ''' as reading the value can.
                ''' </summary>
                Public ReadOnly Property [BEAZUOEL04_DESC] As String
                    Get
                        Dim tmpRow As BEAZUOEL04Table.BEAZUOEL04Row = Me.BEAZUOEL04_Row
                        Return tmpRow.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create lookup as BEAZUOEL04_Row, run against the FRINST child table
                ''' and keyed by this row's PKEY.
                ''' </summary>
                Public ReadOnly Property [FRINST_Row] As FRINSTTable.FRINSTRow
                    Get
                        Dim col As FRINSTTable = DirectCast(Me.GetSafeChildTableProperties("FRINST"), FRINSTTable)
                        Dim cols As ModelRowCollection = col.IndexContainer.GetIndex(col.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As FRINSTTable.FRINSTRow
                        If cols.Count <> 0 Then
                            result = DirectCast(cols.Item(0), FRINSTTable.FRINSTRow)
                        Else
                            result = DirectCast(col.NewRow(), FRINSTTable.FRINSTRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            col.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' FRINST value from VALUEDB of the linked FRINST row. The setter compares with
                ''' Compare.String first, so an equal assignment changes nothing.
                ''' </summary>
                Public Property [FRINST] As String
                    Get
                        Dim tmpRow As FRINSTTable.FRINSTRow = Me.FRINST_Row
                        Return tmpRow.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmpRow As FRINSTTable.FRINSTRow = Me.FRINST_Row
                        If Not Compare.String(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' FRINST description, taken from VALUE of the same child row.
                ''' </summary>
                Public ReadOnly Property [FRINST_DESC] As String
                    Get
                        Dim tmpRow As FRINSTTable.FRINSTRow = Me.FRINST_Row
                        Return tmpRow.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the KATEG child. A missing child is created with a
                ''' new Guid key and REFPKEY set to this row's PKEY.
                ''' </summary>
                Public ReadOnly Property [KATEG_Row] As KATEGTable.KATEGRow
                    Get
                        Dim col As KATEGTable = DirectCast(Me.GetSafeChildTableProperties("KATEG"), KATEGTable)
                        Dim cols As ModelRowCollection = col.IndexContainer.GetIndex(col.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As KATEGTable.KATEGRow
                        If cols.Count <> 0 Then
                            result = DirectCast(cols.Item(0), KATEGTable.KATEGRow)
                        Else
                            result = DirectCast(col.NewRow(), KATEGTable.KATEGRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            col.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' KATEG value, kept in VALUEDB. A changed value is written to VALUEDB and VALUE
                ''' together.
                ''' </summary>
                Public Property [KATEG] As String
                    Get
                        Dim tmpRow As KATEGTable.KATEGRow = Me.KATEG_Row
                        Return tmpRow.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmpRow As KATEGTable.KATEGRow = Me.KATEG_Row
                        If Not Compare.String(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' KATEG description, read from VALUE.
                ''' </summary>
                Public ReadOnly Property [KATEG_DESC] As String
                    Get
                        Dim tmpRow As KATEGTable.KATEGRow = Me.KATEG_Row
                        Return tmpRow.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the NAMIZID1 child. It returns the first row in the
                ''' REFPKEY index for this PKEY, or a newly added one.
                ''' </summary>
                Public ReadOnly Property [NAMIZID1_Row] As NAMIZID1Table.NAMIZID1Row
                    Get
                        Dim col As NAMIZID1Table = DirectCast(Me.GetSafeChildTableProperties("NAMIZID1"), NAMIZID1Table)
                        Dim cols As ModelRowCollection = col.IndexContainer.GetIndex(col.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As NAMIZID1Table.NAMIZID1Row
                        If cols.Count <> 0 Then
                            result = DirectCast(cols.Item(0), NAMIZID1Table.NAMIZID1Row)
                        Else
                            result = DirectCast(col.NewRow(), NAMIZID1Table.NAMIZID1Row)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            col.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' NAMIZID1 value from VALUEDB. The setter writes both columns only when
                ''' Compare.String reports a difference.
                ''' </summary>
                Public Property [NAMIZID1] As String
                    Get
                        Dim tmpRow As NAMIZID1Table.NAMIZID1Row = Me.NAMIZID1_Row
                        Return tmpRow.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmpRow As NAMIZID1Table.NAMIZID1Row = Me.NAMIZID1_Row
                        If Not Compare.String(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' NAMIZID1 description, read from VALUE.
                ''' </summary>
                Public ReadOnly Property [NAMIZID1_DESC] As String
                    Get
                        Dim tmpRow As NAMIZID1Table.NAMIZID1Row = Me.NAMIZID1_Row
                        Return tmpRow.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the NAMIZID2 child, with the same REFPKEY lookup and
                ''' creation steps as the accessors above.
                ''' </summary>
                Public ReadOnly Property [NAMIZID2_Row] As NAMIZID2Table.NAMIZID2Row
                    Get
                        Dim col As NAMIZID2Table = DirectCast(Me.GetSafeChildTableProperties("NAMIZID2"), NAMIZID2Table)
                        Dim cols As ModelRowCollection = col.IndexContainer.GetIndex(col.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As NAMIZID2Table.NAMIZID2Row
                        If cols.Count <> 0 Then
                            result = DirectCast(cols.Item(0), NAMIZID2Table.NAMIZID2Row)
                        Else
                            result = DirectCast(col.NewRow(), NAMIZID2Table.NAMIZID2Row)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            col.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' NAMIZID2 value from VALUEDB. A changed value is copied into VALUE as well.
                ''' </summary>
                Public Property [NAMIZID2] As String
                    Get
                        Dim tmpRow As NAMIZID2Table.NAMIZID2Row = Me.NAMIZID2_Row
                        Return tmpRow.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmpRow As NAMIZID2Table.NAMIZID2Row = Me.NAMIZID2_Row
                        If Not Compare.String(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' NAMIZID2 description, read from VALUE.
                ''' </summary>
                Public ReadOnly Property [NAMIZID2_DESC] As String
                    Get
                        Dim tmpRow As NAMIZID2Table.NAMIZID2Row = Me.NAMIZID2_Row
                        Return tmpRow.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the NAMIZID3 child, keyed by this row's PKEY through
                ''' the REFPKEY index.
                ''' </summary>
                Public ReadOnly Property [NAMIZID3_Row] As NAMIZID3Table.NAMIZID3Row
                    Get
                        Dim col As NAMIZID3Table = DirectCast(Me.GetSafeChildTableProperties("NAMIZID3"), NAMIZID3Table)
                        Dim cols As ModelRowCollection = col.IndexContainer.GetIndex(col.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As NAMIZID3Table.NAMIZID3Row
                        If cols.Count <> 0 Then
                            result = DirectCast(cols.Item(0), NAMIZID3Table.NAMIZID3Row)
                        Else
                            result = DirectCast(col.NewRow(), NAMIZID3Table.NAMIZID3Row)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            col.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' NAMIZID3 value from VALUEDB. An assignment equal to the stored value is ignored.
                ''' </summary>
                Public Property [NAMIZID3] As String
                    Get
                        Dim tmpRow As NAMIZID3Table.NAMIZID3Row = Me.NAMIZID3_Row
                        Return tmpRow.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmpRow As NAMIZID3Table.NAMIZID3Row = Me.NAMIZID3_Row
                        If Not Compare.String(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' NAMIZID3 description, read from VALUE.
                ''' </summary>
                Public ReadOnly Property [NAMIZID3_DESC] As String
                    Get
                        Dim tmpRow As NAMIZID3Table.NAMIZID3Row = Me.NAMIZID3_Row
                        Return tmpRow.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the TXID child. The child is located or created
                ''' exactly as for the other child rows in this class.
                ''' </summary>
                Public ReadOnly Property [TXID_Row] As TXIDTable.TXIDRow
                    Get
                        Dim col As TXIDTable = DirectCast(Me.GetSafeChildTableProperties("TXID"), TXIDTable)
                        Dim cols As ModelRowCollection = col.IndexContainer.GetIndex(col.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As TXIDTable.TXIDRow
                        If cols.Count <> 0 Then
                            result = DirectCast(cols.Item(0), TXIDTable.TXIDRow)
                        Else
                            result = DirectCast(col.NewRow(), TXIDTable.TXIDRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            col.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' TXID value from VALUEDB. The setter keeps VALUE in step with VALUEDB.
                ''' </summary>
                Public Property [TXID] As String
                    Get
                        Dim tmpRow As TXIDTable.TXIDRow = Me.TXID_Row
                        Return tmpRow.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmpRow As TXIDTable.TXIDRow = Me.TXID_Row
                        If Not Compare.String(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' TXID description, read from VALUE.
                ''' </summary>
                Public ReadOnly Property [TXID_DESC] As String
                    Get
                        Dim tmpRow As TXIDTable.TXIDRow = Me.TXID_Row
                        Return tmpRow.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the USERDATAENIDBER child, which backs the
                ''' LastModifiedBy properties rather than a property of its own name.
                ''' </summary>
                Public ReadOnly Property [USERDATAENIDBER_Row] As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim col As USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim cols As ModelRowCollection = col.IndexContainer.GetIndex(col.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
                        If cols.Count <> 0 Then
                            result = DirectCast(cols.Item(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            result = DirectCast(col.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            col.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' LastModifiedBy is stored in the USERDATAENIDBER child row, not in a child table
                ''' named after the property, so trace it through USERDATAENIDBER_Row. The change
                ''' check and the dual write to VALUEDB and VALUE work as for the other values.
                ''' </summary>
                Public Property [LastModifiedBy] As String
                    Get
                        Dim tmpRow As USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
                        Return tmpRow.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmpRow As USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
                        If Not Compare.String(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' LastModifiedBy description, read from VALUE of the USERDATAENIDBER child.
                ''' </summary>
                Public ReadOnly Property [LastModifiedBy_DESC] As String
                    Get
                        Dim tmpRow As USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
                        Return tmpRow.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the USERDATZUIDBER child, which backs the Author
                ''' properties.
                ''' </summary>
                Public ReadOnly Property [USERDATZUIDBER_Row] As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim col As USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim cols As ModelRowCollection = col.IndexContainer.GetIndex(col.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                        If cols.Count <> 0 Then
                            result = DirectCast(cols.Item(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            result = DirectCast(col.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            col.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Author is stored in the USERDATZUIDBER child row. Reads return VALUEDB, and a
                ''' changed value is written to VALUEDB and VALUE.
                ''' </summary>
                Public Property [Author] As String
                    Get
                        Dim tmpRow As USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
                        Return tmpRow.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmpRow As USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
                        If Not Compare.String(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Author description, read from VALUE of the USERDATZUIDBER child.
                ''' </summary>
                Public ReadOnly Property [Author_DESC] As String
                    Get
                        Dim tmpRow As USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
                        Return tmpRow.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the WOFLID child, keyed through the REFPKEY index on
                ''' this row's PKEY.
                ''' </summary>
                Public ReadOnly Property [WOFLID_Row] As WOFLIDTable.WOFLIDRow
                    Get
                        Dim col As WOFLIDTable = DirectCast(Me.GetSafeChildTableProperties("WOFLID"), WOFLIDTable)
                        Dim cols As ModelRowCollection = col.IndexContainer.GetIndex(col.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As WOFLIDTable.WOFLIDRow
                        If cols.Count <> 0 Then
                            result = DirectCast(cols.Item(0), WOFLIDTable.WOFLIDRow)
                        Else
                            result = DirectCast(col.NewRow(), WOFLIDTable.WOFLIDRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            col.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' WOFLID value from VALUEDB. An equal assignment leaves the child row unchanged.
                ''' </summary>
                Public Property [WOFLID] As String
                    Get
                        Dim tmpRow As WOFLIDTable.WOFLIDRow = Me.WOFLID_Row
                        Return tmpRow.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmpRow As WOFLIDTable.WOFLIDRow = Me.WOFLID_Row
                        If Not Compare.String(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' WOFLID description, read from VALUE.
                ''' </summary>
                Public ReadOnly Property [WOFLID_DESC] As String
                    Get
                        Dim tmpRow As WOFLIDTable.WOFLIDRow = Me.WOFLID_Row
                        Return tmpRow.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the ZTDIFFEINH child, the last child row handled in
                ''' this class.
                ''' </summary>
                Public ReadOnly Property [ZTDIFFEINH_Row] As ZTDIFFEINHTable.ZTDIFFEINHRow
                    Get
                        Dim col As ZTDIFFEINHTable = DirectCast(Me.GetSafeChildTableProperties("ZTDIFFEINH"), ZTDIFFEINHTable)
                        Dim cols As ModelRowCollection = col.IndexContainer.GetIndex(col.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As ZTDIFFEINHTable.ZTDIFFEINHRow
                        If cols.Count <> 0 Then
                            result = DirectCast(cols.Item(0), ZTDIFFEINHTable.ZTDIFFEINHRow)
                        Else
                            result = DirectCast(col.NewRow(), ZTDIFFEINHTable.ZTDIFFEINHRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            col.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' ZTDIFFEINH value from VALUEDB. The setter writes VALUEDB and VALUE only on
                ''' change.
                ''' </summary>
                Public Property [ZTDIFFEINH] As String
                    Get
                        Dim tmpRow As ZTDIFFEINHTable.ZTDIFFEINHRow = Me.ZTDIFFEINH_Row
                        Return tmpRow.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmpRow As ZTDIFFEINHTable.ZTDIFFEINHRow = Me.ZTDIFFEINH_Row
                        If Not Compare.String(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' ZTDIFFEINH description, read from VALUE.
                ''' </summary>
                Public ReadOnly Property [ZTDIFFEINH_DESC] As String
                    Get
                        Dim tmpRow As ZTDIFFEINHTable.ZTDIFFEINHRow = Me.ZTDIFFEINH_Row
                        Return tmpRow.VALUE
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child table whose rows each hold one value keyed by PKEY and linked to a parent row
        ''' through REFPKEY, with IDX and four more string columns besides VALUE and VALUEDB.
        ''' </summary>
        Public Class AMTAZIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Column objects are created in the constructors and exposed as read-only fields;
            ''' AMTAZIDRow uses these fields to address its cells.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' IDX is the only integer column; all the other columns hold strings.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor, reached from Clone. It builds the same eight columns as
            ''' the public constructor but passes no parent table to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AMTAZID")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
                ' Only PKEY is flagged as the key column. InitRow later fills whatever column the
                ' base reports as PrimaryKeyColumn.
                Me.PKEYColumn.IsPKey = True

                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")

                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")

                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' Every column field is assigned before AddColumns runs, because AddColumns adds
                ' the fields to Columns. A field still unset at that point would be added as
                ' Nothing.
                Me.AddColumns()

                ' InitClass runs only after all columns are registered.
                Me.InitClass()

            End Sub

            ''' <summary>
            ''' Constructor for a table attached to a K046Table parent. Its column setup repeats the
            ''' parameterless one line for line, so any column change must be made in both
            ''' constructors.
            ''' </summary>
            Public Sub New(ByVal parentTable As K046Table)
                MyBase.New("AMTAZID", parentTable)

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
                Me.PKEYColumn.IsPKey = True

                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")

                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")

                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                Me.AddColumns()

                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Clone starts from a parentless instance made with the protected constructor and
            ''' returns whatever InitClone produces from it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New AMTAZIDTable)
            End Function

            ''' <summary>
            ''' Registers the columns in a fixed order (PKEY, REFPKEY, IDX, VALUE, VALUEFIC,
            ''' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB), and their positions in Columns follow this
            ''' order.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)

                Me.Columns.Add(Me.REFPKEYColumn)

                Me.Columns.Add(Me.IDXColumn)

                Me.Columns.Add(Me.VALUEColumn)

                Me.Columns.Add(Me.VALUEFICColumn)

                Me.Columns.Add(Me.VALUEQMODEColumn)

                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)

                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Gives a new row its key by setting the cell in the base's PrimaryKeyColumn to the
            ''' row's RowIdentifier, so a row has a key before any caller assigns PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a row bound to this table and passes it through InitRow, so every row from
            ''' NewRow already carries its RowIdentifier as its key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New AMTAZIDRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow instantiates, AMTAZIDRow.
            ''' </summary>
            Public Overrides ReadOnly Property [RowType] As Type
                Get
                    Return GetType(AMTAZIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as a child table, in line with the REFPKEY link each row carries
            ''' to a parent row.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ChildTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for AMTAZIDTable; each property reads or writes one cell through the
            ''' matching column field of the containing table.
            ''' </summary>
            Public Class AMTAZIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As AMTAZIDTable)
                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' Each accessor casts the row's container to AMTAZIDTable to reach the column
                ''' field, so these properties throw InvalidCastException for a row whose container
                ''' is another table type.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, AMTAZIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, AMTAZIDTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY holds the parent row's PKEY. The K046Row accessors above look child rows
                ''' up by this column through the table's index.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, AMTAZIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, AMTAZIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX uses Get(Of Integer) and Set(Of Integer), matching the ModelColumn(Of
                ''' Integer) declared for IDXColumn.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, AMTAZIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, AMTAZIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is the column that the _DESC properties of K046Row read from their child
                ''' rows.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, AMTAZIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, AMTAZIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, AMTAZIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, AMTAZIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, AMTAZIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, AMTAZIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, AMTAZIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, AMTAZIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the column that the K046Row value getters return and that their
                ''' setters compare new values against before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, AMTAZIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, AMTAZIDTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class BEAZUOEL01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same eight columns as AMTAZIDTable, with identical names and types; PKEY is again
            ''' the key and REFPKEY the parent link.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor: it creates the columns in the same order as
            ''' AMTAZIDTable's, flags PKEY as key, then registers them through AddColumns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BEAZUOEL01")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
                Me.PKEYColumn.IsPKey = True

                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")

                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")

                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' All column fields are assigned above before this call adds them to Columns.
                Me.AddColumns()

                ' InitClass follows registration, the same order used in AMTAZIDTable's
                ' constructors.
                Me.InitClass()

            End Sub
        End Class
    End Class

End Namespace
