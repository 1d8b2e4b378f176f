' Gives one RENNETORow typed access to its own columns and to the child tables linked to it. Each
' scalar property passes the column object of the _container table straight to the inherited
' Get(Of T) or Set call, with no conversion or checks. Child tables are fetched by name through
' GetSafeChildTableProperties. A child belongs to this row when its REFPKEY holds this row's PKEY,
' and it is found through an index on REFPKEY (for VIELZWIDBER also on REFPKEY plus IDDB).
' Multi-row children are addressed by zero-based position and can be padded with new rows on
' request. Single-row children are created on first read, so their code and description properties
' always have a row to work on.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Common

Imports PO7DataClassLibrary.BaseTypes.P6.Tables

Namespace BaseTypes.P6.RENNETO

    Partial Public Class RENNETOView

        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class RENNETOTable

            Inherits ObroFen.Data.Specialized.ModelTable

            'Spalten Zuweisung
            Partial Public Class RENNETORow

                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Zugriff auf "WBELASTETDT"-Spalte
                ''' </summary>
                Public Property WBELASTETDT() As DateTime
                    Get
                        ' _container must be an RENNETOTable, or this CType throws an
                        ' InvalidCastException. Every accessor below repeats the same cast.
                        Return Me.Get(Of DateTime)(CType(_container, RENNETOTable).WBELASTETDTColumn)
                    End Get
                    Set(value As DateTime)
                        ' Reads and writes use the same column object, so the getter and setter of
                        ' a property always hit the same column; nothing here validates or
                        ' transforms the value.
                        Me.Set(CType(_container, RENNETOTable).WBELASTETDTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Zugriff auf "WBELNETTO"-Spalte
                ''' </summary>
                Public Property WBELNETTO() As Decimal
                    Get
                        ' WBELNETTO, WBELMWST and WBELBRUTTO are kept in three separate columns,
                        ' and nothing in this class derives one from the others, so a caller who
                        ' changes one amount must keep the other two consistent.
                        Return Me.Get(Of Decimal)(CType(_container, RENNETOTable).WBELNETTOColumn)
                    End Get
                    Set(value As Decimal)
                        ' Setting the net amount leaves WBELMWST and WBELBRUTTO untouched.
                        Me.Set(CType(_container, RENNETOTable).WBELNETTOColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Zugriff auf "WBELMWST"-Spalte
                ''' </summary>
                Public Property WBELMWST() As Decimal
                    Get
                        Return Me.Get(Of Decimal)(CType(_container, RENNETOTable).WBELMWSTColumn)
                    End Get
                    Set(value As Decimal)
                        Me.Set(CType(_container, RENNETOTable).WBELMWSTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Zugriff auf "WBELBRUTTO"-Spalte
                ''' </summary>
                Public Property WBELBRUTTO() As Decimal
                    Get
                        Return Me.Get(Of Decimal)(CType(_container, RENNETOTable).WBELBRUTTOColumn)
                    End Get
                    Set(value As Decimal)
                        ' The gross amount is stored as given; it is not checked against net plus
                        ' WBELMWST.
                        Me.Set(CType(_container, RENNETOTable).WBELBRUTTOColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Zugriff auf "BEMERKUNG"-Spalte
                ''' </summary>
                Public Property BEMERKUNG() As String
                    Get
                        ' The string passes through unchanged; whatever the inherited Get(Of
                        ' String) returns for an unset value is handed to the caller as is.
                        Return Me.Get(Of String)(CType(_container, RENNETOTable).BEMERKUNGColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, RENNETOTable).BEMERKUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Zugriff auf "ZHLVERANL"-Spalte
                ''' </summary>
                Public Property ZHLVERANL() As Integer
                    Get
                        ' This Integer column has no range enforced here; any Integer value can be
                        ' stored.
                        Return Me.Get(Of Integer)(CType(_container, RENNETOTable).ZHLVERANLColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, RENNETOTable).ZHLVERANLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Zugriff auf "TAXKY"-Spalte
                ''' </summary>
                Public Property TAXKY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, RENNETOTable).TAXKYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, RENNETOTable).TAXKYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Zugriff auf "STORNO"-Spalte
                ''' </summary>
                Public Property STORNO() As Integer
                    Get
                        ' STORNO, STORNIERT, ISDEAKTIV, AUSTEILKOS and AUSTEILVAKTE are plain
                        ' Integer columns; this class restricts none of them to particular values.
                        Return Me.Get(Of Integer)(CType(_container, RENNETOTable).STORNOColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, RENNETOTable).STORNOColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Zugriff auf "STORNIERT"-Spalte
                ''' </summary>
                Public Property STORNIERT() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RENNETOTable).STORNIERTColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, RENNETOTable).STORNIERTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Zugriff auf "STOBEZPKEY"-Spalte
                ''' </summary>
                Public Property STOBEZPKEY() As String
                    Get
                        ' STOBEZPKEY is a plain String column; nothing here looks up or checks a
                        ' row by this value.
                        Return Me.Get(Of String)(CType(_container, RENNETOTable).STOBEZPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, RENNETOTable).STOBEZPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Zugriff auf "BANKSPESEN"-Spalte
                ''' </summary>
                Public Property BANKSPESEN() As Decimal
                    Get
                        ' BANKSPESEN is a separate Decimal column and is not added into any of the
                        ' WBEL amounts by this class.
                        Return Me.Get(Of Decimal)(CType(_container, RENNETOTable).BANKSPESENColumn)
                    End Get
                    Set(value As Decimal)
                        Me.Set(CType(_container, RENNETOTable).BANKSPESENColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Zugriff auf "ISDEAKTIV"-Spalte
                ''' </summary>
                Public Property ISDEAKTIV() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RENNETOTable).ISDEAKTIVColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, RENNETOTable).ISDEAKTIVColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Zugriff auf "AUSTEILKOS"-Spalte
                ''' </summary>
                Public Property AUSTEILKOS() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RENNETOTable).AUSTEILKOSColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, RENNETOTable).AUSTEILKOSColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Zugriff auf "RGDATUMVORG"-Spalte
                ''' </summary>
                Public Property RGDATUMVORG() As String
                    Get
                        ' RGDATUMVORG is typed String, unlike the DateTime column WBELASTETDT, so
                        ' any date parsing or formatting is left to the caller.
                        Return Me.Get(Of String)(CType(_container, RENNETOTable).RGDATUMVORGColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, RENNETOTable).RGDATUMVORGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Zugriff auf "AUSTEILVAKTE"-Spalte
                ''' </summary>
                Public Property AUSTEILVAKTE() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, RENNETOTable).AUSTEILVAKTEColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, RENNETOTable).AUSTEILVAKTEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Liefert "BV_AUFT"-Unterzeile
                ''' </summary>
                ''' <param name="rowIndex">Index des Unterzeile</param>
                ''' <param name="ensureRow">Zeile ggf anlegen</param>
                Default Public ReadOnly Property BV_AUFT_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_AUFTView.BV_AUFTTable.BV_AUFTRow
                    Get
                        ' This is the Default property, so indexing an RENNETORow directly, as row(i)
                        ' or row(i, True), resolves to this BV_AUFT accessor.
                        Dim row As BV_AUFTView.BV_AUFTTable.BV_AUFTRow
                        ' The child table is looked up by name on every call and assigned to a
                        ' BV_AUFTTable variable, so the name "BV_AUFT" must resolve to a table of
                        ' that type.
                        Dim table As BV_AUFTView.BV_AUFTTable = Me.GetSafeChildTableProperties("BV_AUFT")
                        ' The index is keyed on REFPKEY alone and queried with this row's PKEY, so
                        ' rows holds the BV_AUFT children indexed under this row, in the order the
                        ' index keeps them.
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        ' rowIndex is a zero-based position. With 3 linked rows, indexes 0 to 2
                        ' return an existing row, and 3 or higher falls through to the creation
                        ' branch or to Nothing.
                        If rows.Count > rowIndex Then
                            row = CType(rows(rowIndex), BV_AUFTView.BV_AUFTTable.BV_AUFTRow)
                        ElseIf ensureRow Then
                            ' Pads the child list until position rowIndex exists. With 1 linked
                            ' row and rowIndex 3, three passes add rows with IDX 1, 2 and 3, and
                            ' the row from the last pass is returned. The condition re-reads
                            ' rows.Count after each AddRow, so the loop can only end once the
                            ' added rows show up in that collection.
                            Do
                                row = CType(table.NewRow(), BV_AUFTView.BV_AUFTTable.BV_AUFTRow)
                                ' Each new child gets a fresh 32-hex-digit key, because the "N"
                                ' format writes a Guid without hyphens or braces.
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                ' REFPKEY set to this row's PKEY is what places the new row under
                                ' this row in the REFPKEY index that rows comes from.
                                row.REFPKEY = PKEY
                                ' IDX records the position at creation: it equals the count before
                                ' this row is added, so padding from 0 gives IDX 0, 1, 2 and so
                                ' on.
                                row.IDX = rows.Count
                                table.AddRow(row)
                            Loop While rows.Count <= rowIndex
                        Else
                            ' Without ensureRow, an index past the end returns Nothing instead of
                            ' creating rows, so every caller of the read form must handle Nothing.
                            row = Nothing
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Liefert "BV_AUFT"-Unterzeilen
                ''' </summary>
                Public ReadOnly Property BV_AUFT_Rows() As IEnumerable(Of BV_AUFTView.BV_AUFTTable.BV_AUFTRow)
                    Get
                        Dim table As BV_AUFTView.BV_AUFTTable = Me.GetSafeChildTableProperties("BV_AUFT")
                        ' Yields the same linked rows the indexed accessor reads from, typed as
                        ' BV_AUFTRow through AsEnumerable, without creating any rows.
                        Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of BV_AUFTView.BV_AUFTTable.BV_AUFTRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Liefert "BV_BETRAEGE"-Unterzeile
                ''' </summary>
                ''' <param name="rowIndex">Index des Unterzeile</param>
                ''' <param name="ensureRow">Zeile ggf anlegen</param>
                Public ReadOnly Property BV_BETRAEGE_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow
                    Get
                        ' Follows the same find-or-pad pattern as BV_AUFT_Row. It is not the
                        ' Default property, though, so it must be called by name.
                        Dim row As BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow
                        Dim table As BV_BETRAEGEView.BV_BETRAEGETable = Me.GetSafeChildTableProperties("BV_BETRAEGE")
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        ' A position inside the current count returns the existing BV_BETRAEGE
                        ' row; otherwise the result depends on ensureRow.
                        If rows.Count > rowIndex Then
                            row = CType(rows(rowIndex), BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow)
                        ElseIf ensureRow Then
                            Do
                                row = CType(table.NewRow(), BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = PKEY
                                ' As with BV_AUFT, IDX is the count before the add, so padded rows
                                ' are numbered in creation order.
                                row.IDX = rows.Count
                                table.AddRow(row)
                            Loop While rows.Count <= rowIndex
                        Else
                            ' Reading past the end without ensureRow gives Nothing and leaves the
                            ' child table unchanged.
                            row = Nothing
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Liefert "BV_BETRAEGE"-Unterzeilen
                ''' </summary>
                Public ReadOnly Property BV_BETRAEGE_Rows() As IEnumerable(Of BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow)
                    Get
                        Dim table As BV_BETRAEGEView.BV_BETRAEGETable = Me.GetSafeChildTableProperties("BV_BETRAEGE")
                        ' Enumerates the linked BV_BETRAEGE rows without creating any rows.
                        Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow)()
                    End Get
                End Property

                ''' <summary>
                ''' Liefert "FEGRU"-Unterzeile
                ''' </summary>
                ''' <param name="rowIndex">Index des Unterzeile</param>
                ''' <param name="ensureRow">Zeile ggf anlegen</param>
                Public ReadOnly Property FEGRU_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
                    Get
                        ' Same find-or-pad pattern for FEGRU: positions are zero-based, and
                        ' ensureRow pads with rows linked through REFPKEY and numbered through
                        ' IDX.
                        Dim row As FEGRUView.FEGRUTable.FEGRURow
                        Dim table As FEGRUView.FEGRUTable = Me.GetSafeChildTableProperties("FEGRU")
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        If rows.Count > rowIndex Then
                            row = CType(rows(rowIndex), FEGRUView.FEGRUTable.FEGRURow)
                        ElseIf ensureRow Then
                            Do
                                row = CType(table.NewRow(), FEGRUView.FEGRUTable.FEGRURow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = PKEY
                                ' IDX starts from the current count, so with 2 existing FEGRU rows
                                ' the first padded row gets IDX 2.
                                row.IDX = rows.Count
                                table.AddRow(row)
                            Loop While rows.Count <= rowIndex
                        Else
                            row = Nothing
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Liefert "FEGRU"-Unterzeilen
                ''' </summary>
                Public ReadOnly Property FEGRU_Rows() As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                    Get
                        Dim table As FEGRUView.FEGRUTable = Me.GetSafeChildTableProperties("FEGRU")
                        ' Lists all FEGRU rows linked to this row; nothing is created.
                        Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)()
                    End Get
                End Property

                ''' <summary>
                ''' Liefert "VIELZWIDBER"-Unterzeile
                ''' </summary>
                ''' <param name="rowIndex">Index des Unterzeile</param>
                ''' <param name="ensureRow">Zeile ggf anlegen</param>
                Public ReadOnly Property VIELZWIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                    Get
                        ' Positional access counts all VIELZWIDBER children of this row, whatever
                        ' their IDDB. Rows padded here are not given an IDDB; VIELZWId's setter is
                        ' the member that later labels them.
                        Dim row As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                        Dim table As VIELZWIDBERView.VIELZWIDBERTable = Me.GetSafeChildTableProperties("VIELZWIDBER")
                        ' This overload uses the index on REFPKEY alone, unlike the id-based
                        ' overload below, which uses the two-column index.
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        If rows.Count > rowIndex Then
                            row = CType(rows(rowIndex), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                        ElseIf ensureRow Then
                            Do
                                row = CType(table.NewRow(), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = PKEY
                                row.IDX = rows.Count
                                table.AddRow(row)
                            Loop While rows.Count <= rowIndex
                        Else
                            row = Nothing
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Liefert "VIELZWIDBER"-Unterzeile, bei Bedarf mit Anlage, auch mit Skipping
                ''' </summary>
                ''' <param name="id">Stichwort des Unterzeile</param>
                ''' <param name="ensureRow">Zeile ggf anlegen</param>
                ''' <param name="skipRows">Skipping</param>
                Public ReadOnly Property VIELZWIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                    Get
                        Dim row As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
                        Dim table As VIELZWIDBERView.VIELZWIDBERTable = Me.GetSafeChildTableProperties("VIELZWIDBER")
                        ' The index is keyed on REFPKEY and IDDB together, so rows holds only this
                        ' row's children whose IDDB equals id. Several children may share the same
                        ' id, which is why skipRows exists.
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(PKEY, id)
                        ' skipRows picks the nth child with this id: 0 returns the first match, 1
                        ' the second, and so on.
                        If rows.Count > skipRows Then
                            row = CType(rows(skipRows), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                        ElseIf ensureRow Then
                            ' Padding counts only rows with this id. With no row for id and
                            ' skipRows 1, two rows are added, both with IDDB = id and with IDX 0
                            ' and 1. Here IDX is therefore a position within the id group, not
                            ' within all VIELZWIDBER children.
                            Do
                                row = CType(table.NewRow(), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = PKEY
                                row.IDX = rows.Count
                                ' Setting IDDB to id is what makes the new row fall into the
                                ' (REFPKEY, IDDB) bucket that rows reads, and the loop condition
                                ' depends on that.
                                row.IDDB = id
                                table.AddRow(row)
                            Loop While rows.Count <= skipRows
                        Else
                            row = Nothing
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Liefert "VIELZWIDBER"-Unterzeilen
                ''' </summary>
                Public ReadOnly Property VIELZWIDBER_Rows() As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    Get
                        Dim table As VIELZWIDBERView.VIELZWIDBERTable = Me.GetSafeChildTableProperties("VIELZWIDBER")
                        ' Enumerates every VIELZWIDBER child of this row, whatever its IDDB.
                        Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Liefert "VIELZWIDBER"-Unterzeilen mit angegebenem Stichwort
                ''' </summary>
                ''' <param name="id">Stichwort</param>
                Public ReadOnly Property VIELZWIDBER_Rows(id As String) As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                    Get
                        Dim table As VIELZWIDBERView.VIELZWIDBERTable = Me.GetSafeChildTableProperties("VIELZWIDBER")
                        ' Filters by the same two-column index as the id-based row accessor, so
                        ' the sequence holds only the children whose IDDB equals id.
                        Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(PKEY, id).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Liefert die "DB-Stichwort" der n-ten Unterzeile
                ''' </summary>
                ''' <param name="index">n</param>
                Public Property VIELZWId(index As Integer) As String
                    Get
                        ' Reading never pads: a position past the end gives Nothing rather than a
                        ' new row.
                        Dim row As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = Me.VIELZWIDBER_Row(index)
                        If row IsNot Nothing Then
                            Return row.IDDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writing first pads the child list up to index if needed, then relabels
                        ' that row's IDDB. This can give two rows the same IDDB, and the id-based
                        ' accessors will then find both.
                        Me.VIELZWIDBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Liefert die "DBWert" der Unterzeile mit angegebenem Stichwert, auch mit SKipping
                ''' </summary>
                ''' <param name="id">Stichwort</param>
                ''' <param name="skipRows">Skipping Default=0</param>
                Public Property VIELZWEl(id As String, Optional skipRows As Integer = 0) As String
                    Get
                        ' The named argument leaves ensureRow at False, so reading a value never
                        ' creates a VIELZWIDBER row.
                        Dim row As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = Me.VIELZWIDBER_Row(id, skipRows:=skipRows)
                        If row IsNot Nothing Then
                            Return row.VALUEDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writing creates any missing rows for id up to skipRows and sets VALUEDB
                        ' only on the row at skipRows. Other rows with the same id keep their
                        ' values.
                        Me.VIELZWIDBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Liefert die "DBWert" der n-ten Unterzeile
                ''' </summary>
                ''' <param name="index">n</param>
                Public Property VIELZWEl(index As Integer) As String
                    Get
                        ' Positional read of VALUEDB. It returns Nothing both when the row is
                        ' missing and when the row exists but VALUEDB is Nothing.
                        Dim row As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = Me.VIELZWIDBER_Row(index)
                        If row IsNot Nothing Then
                            Return row.VALUEDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Padding here goes through the positional overload, so any created rows
                        ' get no IDDB, only the VALUEDB written to the last one.
                        Me.VIELZWIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Single-row child: unlike the multi-row accessors, this always returns a row and
                ''' creates one when none is linked yet. Even a read of ABRCD or ABRCD_DESC
                ''' therefore adds a row to the ABRCD table.
                ''' </summary>
                Public ReadOnly Property ABRCD_Row() As RENNETOView.ABRCDTable.ABRCDRow
                    Get
                        Dim row As RENNETOView.ABRCDTable.ABRCDRow
                        Dim table As RENNETOView.ABRCDTable = Me.GetSafeChildTableProperties("ABRCD")
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        ' Only the first linked row is used, so any further ABRCD rows under this
                        ' PKEY are ignored by every ABRCD accessor.
                        If rows.Count <> 0 Then
                            row = CType(rows(0), RENNETOView.ABRCDTable.ABRCDRow)
                        Else
                            ' The created row gets PKEY and REFPKEY but no IDX, because only one
                            ' row per parent is ever addressed.
                            row = CType(table.NewRow(), RENNETOView.ABRCDTable.ABRCDRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                Public Property ABRCD() As String
                    Get
                        ' The code is held in VALUEDB; VALUE is the text that ABRCD_DESC returns.
                        Return Me.ABRCD_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row As RENNETOView.ABRCDTable.ABRCDRow = Me.ABRCD_Row
                        ' The write is skipped when CommonFunctions.Compare.String finds the
                        ' stored code matching, so writing the same code again keeps the current
                        ' VALUE and VALUE1.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            ' VALUE is reset to the raw code, so right after a change ABRCD_DESC
                            ' returns the code itself.
                            row.VALUE = value
                            ' VALUE1 is cleared with every change of code, so a value from the
                            ' previous code never carries over.
                            row.VALUE1 = Nothing
                        End If
                    End Set
                End Property
                Public ReadOnly Property ABRCD_DESC() As String
                    Get
                        ' Reading the description also goes through ABRCD_Row, so it creates the
                        ' child row if it is missing.
                        Return Me.ABRCD_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create pattern as ABRCD_Row, applied to the ADRS child table.
                ''' </summary>
                Public ReadOnly Property ADRS_Row() As RENNETOView.ADRSTable.ADRSRow
                    Get
                        Dim row As RENNETOView.ADRSTable.ADRSRow
                        Dim table As RENNETOView.ADRSTable = Me.GetSafeChildTableProperties("ADRS")
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        If rows.Count <> 0 Then
                            row = CType(rows(0), RENNETOView.ADRSTable.ADRSRow)
                        Else
                            row = CType(table.NewRow(), RENNETOView.ADRSTable.ADRSRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                Public Property ADRS() As String
                    Get
                        Return Me.ADRS_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row As RENNETOView.ADRSTable.ADRSRow = Me.ADRS_Row
                        ' A changed ADRS value resets only VALUEDB and VALUE; unlike ABRCD, no
                        ' VALUEn column is cleared.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                Public ReadOnly Property ADRS_DESC() As String
                    Get
                        Return Me.ADRS_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create pattern for BEAID; reading BEAID or BEAID_DESC creates the
                ''' row if it is missing.
                ''' </summary>
                Public ReadOnly Property BEAID_Row() As RENNETOView.BEAIDTable.BEAIDRow
                    Get
                        Dim row As RENNETOView.BEAIDTable.BEAIDRow
                        Dim table As RENNETOView.BEAIDTable = Me.GetSafeChildTableProperties("BEAID")
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        If rows.Count <> 0 Then
                            row = CType(rows(0), RENNETOView.BEAIDTable.BEAIDRow)
                        Else
                            row = CType(table.NewRow(), RENNETOView.BEAIDTable.BEAIDRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                Public Property BEAID() As String
                    Get
                        Return Me.BEAID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row As RENNETOView.BEAIDTable.BEAIDRow = Me.BEAID_Row
                        ' An unchanged value, as judged by CommonFunctions.Compare.String, leaves
                        ' VALUE and VALUE1 as they are.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                            ' Like ABRCD, a changed BEAID code also clears VALUE1.
                            row.VALUE1 = Nothing
                        End If
                    End Set
                End Property
                Public ReadOnly Property BEAID_DESC() As String
                    Get
                        Return Me.BEAID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create pattern for BUTYP: the first linked row, or a new one.
                ''' </summary>
                Public ReadOnly Property BUTYP_Row() As RENNETOView.BUTYPTable.BUTYPRow
                    Get
                        Dim row As RENNETOView.BUTYPTable.BUTYPRow
                        Dim table As RENNETOView.BUTYPTable = Me.GetSafeChildTableProperties("BUTYP")
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        If rows.Count <> 0 Then
                            row = CType(rows(0), RENNETOView.BUTYPTable.BUTYPRow)
                        Else
                            row = CType(table.NewRow(), RENNETOView.BUTYPTable.BUTYPRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                Public Property BUTYP() As String
                    Get
                        Return Me.BUTYP_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row As RENNETOView.BUTYPTable.BUTYPRow = Me.BUTYP_Row
                        ' A changed BUTYP value rewrites VALUEDB and VALUE only.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                Public ReadOnly Property BUTYP_DESC() As String
                    Get
                        Return Me.BUTYP_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create pattern for EWSL.
                ''' </summary>
                Public ReadOnly Property EWSL_Row() As RENNETOView.EWSLTable.EWSLRow
                    Get
                        Dim row As RENNETOView.EWSLTable.EWSLRow
                        Dim table As RENNETOView.EWSLTable = Me.GetSafeChildTableProperties("EWSL")
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        If rows.Count <> 0 Then
                            row = CType(rows(0), RENNETOView.EWSLTable.EWSLRow)
                        Else
                            row = CType(table.NewRow(), RENNETOView.EWSLTable.EWSLRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                Public Property EWSL() As String
                    Get
                        Return Me.EWSL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row As RENNETOView.EWSLTable.EWSLRow = Me.EWSL_Row
                        ' Only a different value is written, and then only VALUEDB and VALUE.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                Public ReadOnly Property EWSL_DESC() As String
                    Get
                        Return Me.EWSL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create pattern for FOERDERAKTE.
                ''' </summary>
                Public ReadOnly Property FOERDERAKTE_Row() As RENNETOView.FOERDERAKTETable.FOERDERAKTERow
                    Get
                        Dim row As RENNETOView.FOERDERAKTETable.FOERDERAKTERow
                        Dim table As RENNETOView.FOERDERAKTETable = Me.GetSafeChildTableProperties("FOERDERAKTE")
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        If rows.Count <> 0 Then
                            row = CType(rows(0), RENNETOView.FOERDERAKTETable.FOERDERAKTERow)
                        Else
                            row = CType(table.NewRow(), RENNETOView.FOERDERAKTETable.FOERDERAKTERow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                Public Property FOERDERAKTE() As String
                    Get
                        Return Me.FOERDERAKTE_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row As RENNETOView.FOERDERAKTETable.FOERDERAKTERow = Me.FOERDERAKTE_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            ' A changed FOERDERAKTE code resets VALUE to the code and clears
                            ' VALUE1 through VALUE6, more columns than any other setter here. An
                            ' unchanged code leaves all six in place.
                            row.VALUEDB = value
                            row.VALUE = value
                            row.VALUE1 = Nothing
                            row.VALUE2 = Nothing
                            row.VALUE3 = Nothing
                            row.VALUE4 = Nothing
                            row.VALUE5 = Nothing
                            row.VALUE6 = Nothing
                        End If
                    End Set
                End Property
                Public ReadOnly Property FOERDERAKTE_DESC() As String
                    Get
                        Return Me.FOERDERAKTE_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create pattern for FWSL.
                ''' </summary>
                Public ReadOnly Property FWSL_Row() As RENNETOView.FWSLTable.FWSLRow
                    Get
                        Dim row As RENNETOView.FWSLTable.FWSLRow
                        Dim table As RENNETOView.FWSLTable = Me.GetSafeChildTableProperties("FWSL")
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        If rows.Count <> 0 Then
                            row = CType(rows(0), RENNETOView.FWSLTable.FWSLRow)
                        Else
                            row = CType(table.NewRow(), RENNETOView.FWSLTable.FWSLRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                Public Property FWSL() As String
                    Get
                        Return Me.FWSL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row As RENNETOView.FWSLTable.FWSLRow = Me.FWSL_Row
                        ' A changed FWSL value rewrites VALUEDB and VALUE; no other column is
                        ' touched.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                Public ReadOnly Property FWSL_DESC() As String
                    Get
                        Return Me.FWSL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create pattern for GEBONR.
                ''' </summary>
                Public ReadOnly Property GEBONR_Row() As RENNETOView.GEBONRTable.GEBONRRow
                    Get
                        Dim row As RENNETOView.GEBONRTable.GEBONRRow
                        Dim table As RENNETOView.GEBONRTable = Me.GetSafeChildTableProperties("GEBONR")
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
                        If rows.Count <> 0 Then
                            row = CType(rows(0), RENNETOView.GEBONRTable.GEBONRRow)
                        Else
                            row = CType(table.NewRow(), RENNETOView.GEBONRTable.GEBONRRow)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                Public Property GEBONR() As String
                    Get
                        Return Me.GEBONR_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row As RENNETOView.GEBONRTable.GEBONRRow = Me.GEBONR_Row
                        ' The comparison guards the write, so assigning the current GEBONR value
                        ' leaves VALUE unchanged.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE, which equals the code right after a change through GEBONR;
                ''' reading it creates the GEBONR row if none exists.
                ''' </summary>
                Public ReadOnly Property GEBONR_DESC() As String
                    Get
                        Return Me.GEBONR_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

    End Class

End Namespace
