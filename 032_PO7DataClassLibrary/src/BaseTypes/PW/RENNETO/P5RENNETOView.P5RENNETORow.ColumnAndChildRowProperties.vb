' Gives typed access to the columns of one P5RENNETO row and navigates from that row to its child
' rows in other tables. Each column property reads and writes through the base row's Get and Set,
' using the matching column object of the owning P5RENNETOTable. Each child accessor fetches the
' child table by name, then filters it through an index on REFPKEY with this row's PKEY, so
' children are tied to their parent only by that key match. The 1:n accessors return Nothing for a
' missing position unless asked to create rows. The 1:1 accessors always create a child row when
' none exists, even when only reading.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Interfaces
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.RENNETO
    Partial Public Class P5RENNETOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class P5RENNETOTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class P5RENNETORow
                Inherits ObroFen.Data.ModelRow

                ' ISMUSTERMASKE
                Public Property ISMUSTERMASKE As Short
                    Get
                        ' Every accessor in this row casts _container to P5RENNETOTable. A row held
                        ' by any other table type fails here with InvalidCastException rather than
                        ' reading a wrong column.
                        Return [Get](Of Short)(DirectCast(_container, P5RENNETOTable).ISMUSTERMASKEColumn)
                    End Get
                    Set(value As Short)
                        ' The setter resolves the column the same way as the getter, so reading
                        ' and writing one property always address the same column of this row's
                        ' table.
                        [Set](DirectCast(_container, P5RENNETOTable).ISMUSTERMASKEColumn, value)
                    End Set
                End Property
                ' ANSICHTJ03KURZ
                Public Property ANSICHTJ03KURZ As Short
                    Get
                        Return [Get](Of Short)(DirectCast(_container, P5RENNETOTable).ANSICHTJ03KURZColumn)
                    End Get
                    Set(value As Short)
                        [Set](DirectCast(_container, P5RENNETOTable).ANSICHTJ03KURZColumn, value)
                    End Set
                End Property
                ' LEISTART
                Public Property LEISTART As String
                    Get
                        ' String columns are read with Get(Of String); how a database null comes
                        ' back is decided by the base Get, not here.
                        Return [Get](Of String)(DirectCast(_container, P5RENNETOTable).LEISTARTColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, P5RENNETOTable).LEISTARTColumn, value)
                    End Set
                End Property
                ' USTBETR
                Public Property USTBETR As Short
                    Get
                        Return [Get](Of Short)(DirectCast(_container, P5RENNETOTable).USTBETRColumn)
                    End Get
                    Set(value As Short)
                        [Set](DirectCast(_container, P5RENNETOTable).USTBETRColumn, value)
                    End Set
                End Property
                ' ZHLVERANLDT
                Public Property ZHLVERANLDT As Date
                    Get
                        ' Date columns come back as a non-nullable Date, so this property alone
                        ' cannot tell a missing date apart from whatever value the base Get
                        ' returns for an empty column.
                        Return [Get](Of Date)(DirectCast(_container, P5RENNETOTable).ZHLVERANLDTColumn)
                    End Get
                    Set(value As Date)
                        [Set](DirectCast(_container, P5RENNETOTable).ZHLVERANLDTColumn, value)
                    End Set
                End Property
                ' ZHLLSTNR
                Public Property ZHLLSTNR As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5RENNETOTable).ZHLLSTNRColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, P5RENNETOTable).ZHLLSTNRColumn, value)
                    End Set
                End Property
                ' WBELASTEN
                Public Property WBELASTEN As Short
                    Get
                        Return [Get](Of Short)(DirectCast(_container, P5RENNETOTable).WBELASTENColumn)
                    End Get
                    Set(value As Short)
                        [Set](DirectCast(_container, P5RENNETOTable).WBELASTENColumn, value)
                    End Set
                End Property
                ' WBELASTET
                Public Property WBELASTET As Short
                    Get
                        Return [Get](Of Short)(DirectCast(_container, P5RENNETOTable).WBELASTETColumn)
                    End Get
                    Set(value As Short)
                        [Set](DirectCast(_container, P5RENNETOTable).WBELASTETColumn, value)
                    End Set
                End Property
                ' NICHTWBELASTEN
                Public Property NICHTWBELASTEN As Short
                    Get
                        Return [Get](Of Short)(DirectCast(_container, P5RENNETOTable).NICHTWBELASTENColumn)
                    End Get
                    Set(value As Short)
                        [Set](DirectCast(_container, P5RENNETOTable).NICHTWBELASTENColumn, value)
                    End Set
                End Property
                ' WBELASTENDT
                Public Property WBELASTENDT As Date
                    Get
                        Return [Get](Of Date)(DirectCast(_container, P5RENNETOTable).WBELASTENDTColumn)
                    End Get
                    Set(value As Date)
                        [Set](DirectCast(_container, P5RENNETOTable).WBELASTENDTColumn, value)
                    End Set
                End Property
                ' WBELASTETDT
                Public Property WBELASTETDT As Date
                    Get
                        Return [Get](Of Date)(DirectCast(_container, P5RENNETOTable).WBELASTETDTColumn)
                    End Get
                    Set(value As Date)
                        [Set](DirectCast(_container, P5RENNETOTable).WBELASTETDTColumn, value)
                    End Set
                End Property
                ' WBELNETTO
                Public Property WBELNETTO As Decimal
                    Get
                        ' The WBEL amounts are Decimal, while the RT_ sums below are Double; in
                        ' Visual Basic, Decimal widens to Double, so arithmetic that mixes them is
                        ' done in Double, with its binary rounding.
                        Return [Get](Of Decimal)(DirectCast(_container, P5RENNETOTable).WBELNETTOColumn)
                    End Get
                    Set(value As Decimal)
                        [Set](DirectCast(_container, P5RENNETOTable).WBELNETTOColumn, value)
                    End Set
                End Property
                ' WBELMWST
                Public Property WBELMWST As Decimal
                    Get
                        Return [Get](Of Decimal)(DirectCast(_container, P5RENNETOTable).WBELMWSTColumn)
                    End Get
                    Set(value As Decimal)
                        [Set](DirectCast(_container, P5RENNETOTable).WBELMWSTColumn, value)
                    End Set
                End Property
                ' WBELBRUTTO
                Public Property WBELBRUTTO As Decimal
                    Get
                        Return [Get](Of Decimal)(DirectCast(_container, P5RENNETOTable).WBELBRUTTOColumn)
                    End Get
                    Set(value As Decimal)
                        [Set](DirectCast(_container, P5RENNETOTable).WBELBRUTTOColumn, value)
                    End Set
                End Property
                ' RGAUSGNR
                Public Property RGAUSGNR As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5RENNETOTable).RGAUSGNRColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, P5RENNETOTable).RGAUSGNRColumn, value)
                    End Set
                End Property
                ' BEMERKUNG
                Public Property BEMERKUNG As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5RENNETOTable).BEMERKUNGColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, P5RENNETOTable).BEMERKUNGColumn, value)
                    End Set
                End Property
                ' ZHLVERANL
                Public Property ZHLVERANL As Short
                    Get
                        Return [Get](Of Short)(DirectCast(_container, P5RENNETOTable).ZHLVERANLColumn)
                    End Get
                    Set(value As Short)
                        [Set](DirectCast(_container, P5RENNETOTable).ZHLVERANLColumn, value)
                    End Set
                End Property
                ' TAXKY
                Public Property TAXKY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5RENNETOTable).TAXKYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, P5RENNETOTable).TAXKYColumn, value)
                    End Set
                End Property
                ' STORNO
                Public Property STORNO As Short
                    Get
                        Return [Get](Of Short)(DirectCast(_container, P5RENNETOTable).STORNOColumn)
                    End Get
                    Set(value As Short)
                        [Set](DirectCast(_container, P5RENNETOTable).STORNOColumn, value)
                    End Set
                End Property
                ' STORNIERT
                Public Property STORNIERT As Short
                    Get
                        Return [Get](Of Short)(DirectCast(_container, P5RENNETOTable).STORNIERTColumn)
                    End Get
                    Set(value As Short)
                        [Set](DirectCast(_container, P5RENNETOTable).STORNIERTColumn, value)
                    End Set
                End Property
                ' STOBEZPKEY
                Public Property STOBEZPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5RENNETOTable).STOBEZPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, P5RENNETOTable).STOBEZPKEYColumn, value)
                    End Set
                End Property
                ' BANKSPESEN
                Public Property BANKSPESEN As Decimal
                    Get
                        Return [Get](Of Decimal)(DirectCast(_container, P5RENNETOTable).BANKSPESENColumn)
                    End Get
                    Set(value As Decimal)
                        [Set](DirectCast(_container, P5RENNETOTable).BANKSPESENColumn, value)
                    End Set
                End Property
                ' ISDEAKTIV
                Public Property ISDEAKTIV As Short
                    Get
                        Return [Get](Of Short)(DirectCast(_container, P5RENNETOTable).ISDEAKTIVColumn)
                    End Get
                    Set(value As Short)
                        [Set](DirectCast(_container, P5RENNETOTable).ISDEAKTIVColumn, value)
                    End Set
                End Property
                ' STATUS
                Public Property STATUS As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5RENNETOTable).STATUSColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, P5RENNETOTable).STATUSColumn, value)
                    End Set
                End Property
                ' AUSTEILKOS
                Public Property AUSTEILKOS As Short
                    Get
                        Return [Get](Of Short)(DirectCast(_container, P5RENNETOTable).AUSTEILKOSColumn)
                    End Get
                    Set(value As Short)
                        [Set](DirectCast(_container, P5RENNETOTable).AUSTEILKOSColumn, value)
                    End Set
                End Property
                ' RGDATUMVORG
                Public Property RGDATUMVORG As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5RENNETOTable).RGDATUMVORGColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, P5RENNETOTable).RGDATUMVORGColumn, value)
                    End Set
                End Property
                ' VAKTE
                Public Property VAKTE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5RENNETOTable).VAKTEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, P5RENNETOTable).VAKTEColumn, value)
                    End Set
                End Property
                ' AUSTEILVAKTE
                Public Property AUSTEILVAKTE As Short
                    Get
                        Return [Get](Of Short)(DirectCast(_container, P5RENNETOTable).AUSTEILVAKTEColumn)
                    End Get
                    Set(value As Short)
                        [Set](DirectCast(_container, P5RENNETOTable).AUSTEILVAKTEColumn, value)
                    End Set
                End Property
                ' RT_ABRCDART
                Public Property RT_ABRCDART As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5RENNETOTable).RT_ABRCDARTColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, P5RENNETOTable).RT_ABRCDARTColumn, value)
                    End Set
                End Property
                ' RT_EWNETTOSUM
                Public Property RT_EWNETTOSUM As Double
                    Get
                        ' The RT_ sums are typed Double, unlike the Decimal amount columns above.
                        Return [Get](Of Double)(DirectCast(_container, P5RENNETOTable).RT_EWNETTOSUMColumn)
                    End Get
                    Set(value As Double)
                        [Set](DirectCast(_container, P5RENNETOTable).RT_EWNETTOSUMColumn, value)
                    End Set
                End Property
                ' RT_EWUSTSUM
                Public Property RT_EWUSTSUM As Double
                    Get
                        Return [Get](Of Double)(DirectCast(_container, P5RENNETOTable).RT_EWUSTSUMColumn)
                    End Get
                    Set(value As Double)
                        [Set](DirectCast(_container, P5RENNETOTable).RT_EWUSTSUMColumn, value)
                    End Set
                End Property
                ' RT_EWBRUTTOSUM
                Public Property RT_EWBRUTTOSUM As Double
                    Get
                        Return [Get](Of Double)(DirectCast(_container, P5RENNETOTable).RT_EWBRUTTOSUMColumn)
                    End Get
                    Set(value As Double)
                        [Set](DirectCast(_container, P5RENNETOTable).RT_EWBRUTTOSUMColumn, value)
                    End Set
                End Property
                ' RT_BEAGS
                Public Property RT_BEAGS As Double
                    Get
                        Return [Get](Of Double)(DirectCast(_container, P5RENNETOTable).RT_BEAGSColumn)
                    End Get
                    Set(value As Double)
                        [Set](DirectCast(_container, P5RENNETOTable).RT_BEAGSColumn, value)
                    End Set
                End Property

                ' BV_AUFT (1:n)
                Default Public ReadOnly Property BV_AUFT_Row(rowIndex As Integer,
                                                             Optional ensureRow As Boolean = False) As BV_AUFTView.BV_AUFTTable.BV_AUFTRow
                    Get
                        ' The child table is looked up by the name string "BV_AUFT" and assigned
                        ' to the typed table variable, so the string must name a table of this
                        ' type.
                        Dim t As BV_AUFTView.BV_AUFTTable = GetSafeChildTableProperties("BV_AUFT")
                        ' The REFPKEY index yields the children whose REFPKEY equals this row's
                        ' PKEY; rowIndex is a position inside that filtered collection, not inside
                        ' the whole table.
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                        ' With three children, a rowIndex of 0 to 2 returns the existing row at
                        ' that position, and 3 or more falls through to the branches below.
                        If rows.Count > rowIndex Then
                            Return rows(rowIndex)
                        ElseIf ensureRow Then
                            Dim r As BV_AUFTView.BV_AUFTTable.BV_AUFTRow = Nothing
                            ' The loop condition re-reads rows.Count, so it ends only if the
                            ' collection taken from the index grows as t.AddRow adds rows that
                            ' carry this REFPKEY.
                            Do
                                r = t.NewRow()
                                ' set primary keys
                                r.PKEY = Guid.NewGuid().ToString("N")
                                ' set forreign keys
                                r.REFPKEY = PKEY
                                ' set specified index (sequencing)
                                r.IDX = rows.Count
                                ' PKEY, REFPKEY and IDX are all set before AddRow, so the row
                                ' enters the table already matching the index filter that the loop
                                ' condition counts.
                                t.AddRow(r)
                            Loop While rows.Count <= rowIndex
                            ' Only the last created row is returned. The filler rows before it
                            ' keep only their keys and IDX, and callers set their other columns
                            ' later.
                            Return r
                        End If
                        ' Without ensureRow, a position past the end gives Nothing, so callers
                        ' must check the result before using it.
                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Returns every child linked by REFPKEY, in index order. Unlike the indexed
                ''' accessor, it never adds rows.
                ''' </summary>
                Public ReadOnly Property BV_AUFT_Rows As IEnumerable(Of BV_AUFTView.BV_AUFTTable.BV_AUFTRow)
                    Get
                        Dim t As BV_AUFTView.BV_AUFTTable = GetSafeChildTableProperties("BV_AUFT")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_AUFTView.BV_AUFTTable.BV_AUFTRow)()
                    End Get
                End Property

                ' BV_BETRAEGE (1:n)
                Public ReadOnly Property BV_BETRAEGE_Row(rowIndex As Integer,
                                                         Optional ensureRow As Boolean = False) As BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow
                    Get
                        ' Same lookup and fill-up scheme as BV_AUFT_Row, but it is not the Default
                        ' property, so it must be called by name.
                        Dim t As BV_BETRAEGEView.BV_BETRAEGETable = GetSafeChildTableProperties("BV_BETRAEGE")
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                        ' rowIndex counts only the BV_BETRAEGE rows whose REFPKEY is this row's
                        ' PKEY.
                        If rows.Count > rowIndex Then
                            Return rows(rowIndex)
                        ElseIf ensureRow Then
                            Dim r As BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow = Nothing
                            Do
                                r = t.NewRow()
                                ' set primary keys
                                r.PKEY = Guid.NewGuid().ToString("N")
                                ' set forreign keys
                                r.REFPKEY = PKEY
                                ' set specified index (sequencing)
                                r.IDX = rows.Count
                                ' The new row already carries REFPKEY = PKEY, which is what lets
                                ' the loop's count rise and the loop end.
                                t.AddRow(r)
                            Loop While rows.Count <= rowIndex
                            Return r
                        End If
                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Reads only; it never creates BV_BETRAEGE rows.
                ''' </summary>
                Public ReadOnly Property BV_BETRAEGE_Rows As IEnumerable(Of BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow)
                    Get
                        Dim t As BV_BETRAEGEView.BV_BETRAEGETable = GetSafeChildTableProperties("BV_BETRAEGE")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow)()
                    End Get
                End Property

                ' FEGRU (1:n)
                Public ReadOnly Property FEGRU_Row(rowIndex As Integer,
                                                   Optional ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
                    Get
                        ' FEGRU children use the same positional get-or-fill pattern through the
                        ' REFPKEY index.
                        Dim t As FEGRUView.FEGRUTable = GetSafeChildTableProperties("FEGRU")
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                        If rows.Count > rowIndex Then
                            Return rows(rowIndex)
                        ElseIf ensureRow Then
                            Dim r As FEGRUView.FEGRUTable.FEGRURow = Nothing
                            Do
                                r = t.NewRow()
                                ' set primary keys
                                r.PKEY = Guid.NewGuid().ToString("N")
                                ' set forreign keys
                                r.REFPKEY = PKEY
                                ' set specified index (sequencing)
                                r.IDX = rows.Count
                                ' Each pass adds one FEGRU row with the next IDX until position
                                ' rowIndex exists.
                                t.AddRow(r)
                            Loop While rows.Count <= rowIndex
                            ' Returns the row at position rowIndex; any rows created before it
                            ' stay in the table.
                            Return r
                        End If
                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Plain enumeration of FEGRU children; it has no side effects on the table.
                ''' </summary>
                Public ReadOnly Property FEGRU_Rows As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                    Get
                        Dim t As FEGRUView.FEGRUTable = GetSafeChildTableProperties("FEGRU")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)()
                    End Get
                End Property

                ' VIELZWIDBER (1:n)
                Public ReadOnly Property VIELZWIDBER_Row(rowIndex As Integer,
                                                         Optional ensureRow As Boolean = False) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                    Get
                        ' This positional overload ignores IDDB and counts every VIELZWIDBER child
                        ' of this row.
                        Dim t As VIELZWIDBERView.VIELZWIDBERTable = GetSafeChildTableProperties("VIELZWIDBER")
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                        ' Positions are taken over all VIELZWIDBER children, whatever their IDDB
                        ' values.
                        If rows.Count > rowIndex Then
                            Return rows(rowIndex)
                        ElseIf ensureRow Then
                            Dim r As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = Nothing
                            Do
                                r = t.NewRow()
                                ' set primary keys
                                r.PKEY = Guid.NewGuid().ToString("N")
                                ' set forreign keys
                                r.REFPKEY = PKEY
                                ' set specified index (sequencing)
                                r.IDX = rows.Count
                                ' Rows created here get no IDDB, which callers such as the
                                ' VIELZWId setter assign afterwards.
                                t.AddRow(r)
                            Loop While rows.Count <= rowIndex
                            Return r
                        End If
                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' This overload selects children by IDDB. skipRows picks the n-th match for the
                ''' same id, which lets one id hold several rows.
                ''' </summary>
                Public ReadOnly Property VIELZWIDBER_Row(id As String,
                                                         Optional ensureRow As Boolean = False,
                                                         Optional skipRows As Integer = 0) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                    Get
                        Dim t As VIELZWIDBERView.VIELZWIDBERTable = GetSafeChildTableProperties("VIELZWIDBER")
                        ' The composite index on REFPKEY and IDDB filters on both this row's PKEY
                        ' and id, so rows holds only the children carrying that id.
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn, t.IDDBColumn).Rows(PKEY, id)
                        ' With skipRows 0, the first child carrying this id is returned. With
                        ' skipRows 1, the second is returned, and so on.
                        If rows.Count > skipRows Then
                            Return rows(skipRows)
                        ElseIf ensureRow Then
                            Dim r As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = Nothing
                            Do
                                ' IDX below is taken from the id-filtered count, so it numbers
                                ' rows within one id only. If two children exist under other ids
                                ' and none under "A", the first new "A" row gets IDX 0.
                                r = t.NewRow()
                                ' set primary keys
                                r.PKEY = Guid.NewGuid().ToString("N")
                                ' set forreign keys
                                r.REFPKEY = PKEY
                                ' set specified index (sequencing)
                                r.IDX = rows.Count
                                ' set value fields
                                r.IDDB = id
                                ' IDDB is set before AddRow, so the new row falls into the
                                ' (REFPKEY, IDDB) collection and the loop count rises. For id "A"
                                ' with skipRows 1 and no matches, two "A" rows are created and the
                                ' second is returned.
                                t.AddRow(r)
                            Loop While rows.Count <= skipRows
                            ' Returns the row at match position skipRows, carrying the requested
                            ' id.
                            Return r
                        End If
                        ' No match and no ensureRow gives Nothing, which the VIELZWEl getter turns
                        ' into a Nothing value through ?.
                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Lists all VIELZWIDBER children regardless of IDDB.
                ''' </summary>
                Public ReadOnly Property VIELZWIDBER_Rows As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    Get
                        Dim t As VIELZWIDBERView.VIELZWIDBERTable = GetSafeChildTableProperties("VIELZWIDBER")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)()
                    End Get
                End Property
                ''' <summary>
                ''' Lists only the children whose IDDB equals id, in index order; no rows are added.
                ''' </summary>
                Public ReadOnly Property VIELZWIDBER_Rows(id As String) As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    Get
                        Dim t As VIELZWIDBERView.VIELZWIDBERTable = GetSafeChildTableProperties("VIELZWIDBER")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn, t.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)()
                    End Get
                End Property
                ''' <summary>
                ''' Reads or writes the IDDB of the child at a position among all VIELZWIDBER
                ''' children.
                ''' </summary>
                Public Property VIELZWId(index As Integer) As String
                    Get
                        ' The getter passes ensureRow False, and ?. turns a missing position into
                        ' Nothing instead of creating rows.
                        Return VIELZWIDBER_Row(index, False)?.IDDB
                    End Get
                    Set(value As String)
                        ' The setter passes ensureRow True, so assigning at index 3 with no
                        ' children first creates four rows, then sets IDDB on the last one.
                        VIELZWIDBER_Row(index, True).IDDB = value
                    End Set
                End Property
                ''' <summary>
                ''' Reads or writes VALUEDB of the child found by IDDB, with skipRows choosing among
                ''' repeated ids.
                ''' </summary>
                Public Property VIELZWEl(id As String, Optional skipRows As Integer = 0) As String
                    Get
                        ' Reading never creates a row; an absent id or a skipRows past the matches
                        ' gives Nothing.
                        Return VIELZWIDBER_Row(id, False, skipRows)?.VALUEDB
                    End Get
                    Set(value As String)
                        ' Writing creates rows carrying this id as needed, then stores the value
                        ' on the row at match position skipRows.
                        VIELZWIDBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property
                ''' <summary>
                ''' Positional counterpart of VIELZWEl(id): the index counts all VIELZWIDBER
                ''' children, not one id.
                ''' </summary>
                Public Property VIELZWEl(index As Integer) As String
                    Get
                        ' A missing position yields Nothing without changing the table.
                        Return VIELZWIDBER_Row(index, False)?.VALUEDB
                    End Get
                    Set(value As String)
                        ' Missing positions up to index are created first, so the assignment
                        ' always has a row to write to.
                        VIELZWIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Get-or-create accessor for the single BUTYP child. Even a plain read adds a row
                ''' when none is linked to this PKEY.
                ''' </summary>
                Public ReadOnly Property BUTYP_Row As BUTYPTable.BUTYPRow
                    Get
                        Dim t As BUTYPTable = GetSafeChildTableProperties("BUTYP")
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                        ' rows.Count is an Integer used as a condition, so any nonzero count
                        ' counts as True. If several rows match, only the first is used.
                        If rows.Count Then
                            Return rows(0)
                        Else
                            ' The created row gets no IDX, unlike the 1:n children, because only
                            ' one row per parent is expected.
                            Dim r As BUTYPTable.BUTYPRow = t.NewRow()
                            ' set primary keys
                            r.PKEY = Guid.NewGuid().ToString("N")
                            ' set forreign keys
                            r.REFPKEY = PKEY
                            ' Added after the keys are set, so the next BUTYP_Row call finds this
                            ' row through the REFPKEY index instead of creating another.
                            t.AddRow(r)
                            Return r
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' BUTYP and BUTYP_DESC both go through BUTYP_Row, so either one creates the child
                ''' row on first use.
                ''' </summary>
                Public Property BUTYP As String
                    Get
                        ' Returns the stored code (VALUEDB); reading it still creates an empty
                        ' child row if none exists.
                        Return BUTYP_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The row is fetched once, so the compare and both writes act on the same
                        ' child row.
                        Dim r As BUTYPTable.BUTYPRow = BUTYP_Row
                        ' update value via changeing VALUEDB
                        If Not Compare.String(r.VALUEDB, value) Then
                            ' Both writes happen only when Compare.String reports a difference, so
                            ' assigning the current value leaves the row unchanged.
                            r.VALUEDB = value
                            ' VALUE is set to the raw value as well, so BUTYP_DESC returns the
                            ' code itself until VALUE is changed elsewhere.
                            r.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the child row, which is the same string as the code right after
                ''' this row's BUTYP setter has run.
                ''' </summary>
                Public ReadOnly Property BUTYP_DESC As String
                    Get
                        Return BUTYP_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same single-child get-or-create pattern as BUTYP_Row, for GEBONR.
                ''' </summary>
                Public ReadOnly Property GEBONR_Row As GEBONRTable.GEBONRRow
                    Get
                        Dim t As GEBONRTable = GetSafeChildTableProperties("GEBONR")
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                        ' Any nonzero count selects the first GEBONR child.
                        If rows.Count Then
                            Return rows(0)
                        Else
                            Dim r As GEBONRTable.GEBONRRow = t.NewRow()
                            ' set primary keys
                            r.PKEY = Guid.NewGuid().ToString("N")
                            ' set forreign keys
                            r.REFPKEY = PKEY
                            ' Adding the row makes later calls reuse it instead of creating a
                            ' second GEBONR child.
                            t.AddRow(r)
                            Return r
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' The getter creates a GEBONR child row when none exists.
                ''' </summary>
                Public Property GEBONR As String
                    Get
                        Return GEBONR_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The single row fetched here receives both the code and the copied
                        ' description.
                        Dim r As GEBONRTable.GEBONRRow = GEBONR_Row
                        ' update value via changeing VALUEDB
                        If Not Compare.String(r.VALUEDB, value) Then
                            ' Writes happen only when the new value differs by Compare.String.
                            r.VALUEDB = value
                            ' The description is overwritten with the code, as in the BUTYP
                            ' setter.
                            r.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Reading the description can also create the GEBONR row.
                ''' </summary>
                Public ReadOnly Property GEBONR_DESC As String
                    Get
                        Return GEBONR_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Single ABRCD child, found or created through the REFPKEY index.
                ''' </summary>
                Public ReadOnly Property ABRCD_Row As ABRCDTable.ABRCDRow
                    Get
                        Dim t As ABRCDTable = GetSafeChildTableProperties("ABRCD")
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                        ' Nonzero count means an ABRCD row already exists, and the first one is
                        ' used.
                        If rows.Count Then
                            Return rows(0)
                        Else
                            Dim r As ABRCDTable.ABRCDRow = t.NewRow()
                            ' set primary keys
                            r.PKEY = Guid.NewGuid().ToString("N")
                            ' set forreign keys
                            r.REFPKEY = PKEY
                            ' The created ABRCD row is registered so the next call finds it.
                            t.AddRow(r)
                            Return r
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Same value/description pair as BUTYP: VALUEDB holds the code.
                ''' </summary>
                Public Property ABRCD As String
                    Get
                        Return ABRCD_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim r As ABRCDTable.ABRCDRow = ABRCD_Row
                        ' update value via changeing VALUEDB
                        If Not Compare.String(r.VALUEDB, value) Then
                            ' Unchanged values are skipped, so no write happens for an equal
                            ' value.
                            r.VALUEDB = value
                            ' VALUE is reset to the code, replacing any earlier description.
                            r.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Creates the ABRCD row if absent and returns its VALUE.
                ''' </summary>
                Public ReadOnly Property ABRCD_DESC As String
                    Get
                        Return ABRCD_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Single BEAID child, found or created in the same way as the other 1:1 accessors.
                ''' </summary>
                Public ReadOnly Property BEAID_Row As BEAIDTable.BEAIDRow
                    Get
                        Dim t As BEAIDTable = GetSafeChildTableProperties("BEAID")
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                        ' Any nonzero count reuses the first BEAID child.
                        If rows.Count Then
                            Return rows(0)
                        Else
                            Dim r As BEAIDTable.BEAIDRow = t.NewRow()
                            ' set primary keys
                            r.PKEY = Guid.NewGuid().ToString("N")
                            ' set forreign keys
                            r.REFPKEY = PKEY
                            ' Registering the row lets later reads reuse it.
                            t.AddRow(r)
                            Return r
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Its getter and setter work as for BUTYP, except that the setter also clears
                ''' VALUE1.
                ''' </summary>
                Public Property BEAID As String
                    Get
                        Return BEAID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim r As BEAIDTable.BEAIDRow = BEAID_Row
                        ' update value via changeing VALUEDB
                        If Not Compare.String(r.VALUEDB, value) Then
                            ' The three writes happen only when Compare.String sees a different
                            ' value.
                            r.VALUEDB = value
                            r.VALUE = value
                            ' Only the BEAID setter clears VALUE1 after a change, so a value in
                            ' VALUE1 left from the old code does not stay next to the new one.
                            r.VALUE1 = Nothing
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE, which the setter has just made equal to the code.
                ''' </summary>
                Public ReadOnly Property BEAID_DESC As String
                    Get
                        Return BEAID_Row.VALUE
                    End Get
                End Property

                ' BEZDATSEG (1:1)
                Public ReadOnly Property BEZDATSEG_Row As BEZDATSEGTable.BEZDATSEGRow
                    Get
                        ' BEZDATSEG has only this get-or-create row accessor and no value or
                        ' description wrappers, so callers work on the returned row directly.
                        Dim t As BEZDATSEGTable = GetSafeChildTableProperties("BEZDATSEG")
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                        ' A nonzero count returns the existing BEZDATSEG child; otherwise one is
                        ' created.
                        If rows.Count Then
                            Return rows(0)
                        Else
                            Dim r As BEZDATSEGTable.BEZDATSEGRow = t.NewRow()
                            ' set primary keys
                            r.PKEY = Guid.NewGuid().ToString("N")
                            ' set forreign keys
                            r.REFPKEY = PKEY
                            ' After this AddRow, the REFPKEY index returns this row to later
                            ' calls, so a second BEZDATSEG child is not created for this parent.
                            t.AddRow(r)
                            Return r
                        End If
                    End Get
                End Property

            End Class

        End Class

    End Class
End Namespace
