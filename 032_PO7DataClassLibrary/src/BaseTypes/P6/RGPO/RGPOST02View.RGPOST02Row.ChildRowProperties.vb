' Gives each RGPOST02 row a set of single-value lookups (ABRCODE, BEAGRU, BTRCODE, FREMDWSL,
' IDCODE, KNDAKTIVCD, KNDCODE, SECID, UIDBEA), each kept as one row in its own child table. A
' child row is tied to the parent by REFPKEY = parent PKEY and is found through the child table's
' REFPKEY index. If no such row exists, any read or write of the lookup creates and adds one, so
' even reading changes the child table. The code is stored in the child's VALUEDB and the text
' returned as the description comes from its VALUE. ABRCODETable and BEAGRUTable define the
' nine-column layout behind these child rows.
Namespace BaseTypes.P6.RGPO
Partial Public Class RGPOST02View
    Inherits ObroFen.Data.Specialized.ModelView


#Region "Tables"

    Partial Public Class RGPOST02Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Rows"

        Partial Public Class RGPOST02Row
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Returns the one ABRCODE child row for this parent, creating it on demand, so callers
            ''' never get Nothing for an existing table. The ABRCODE, ABRCODE_DESC and setter
            ''' members all go through here, so any of them may add a row.
            ''' </summary>
            Public ReadOnly Property ABRCODE_Row() As RGPOST02View.ABRCODETable.ABRCODERow
                Get
                    ' DirectCast throws InvalidCastException if the table registered under
                    ' "ABRCODE" is not an ABRCODETable; a Nothing result fails on the next line.
                    Dim tbl As ABRCODETable = DirectCast(GetSafeChildTableProperties("ABRCODE"), ABRCODETable)
                    ' Looks up every child row whose REFPKEY equals this row's PKEY, using the
                    ' index kept on the REFPKEY column instead of scanning the table.
                    Dim tblRows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                    ' No child yet: build one, link it to this parent and add it, so the next
                    ' lookup by the same PKEY finds it instead of making a second one.
                    If (tblRows.Count = 0) Then
                        Dim result As RGPOST02View.ABRCODETable.ABRCODERow = CType(tbl.NewRow, RGPOST02View.ABRCODETable.ABRCODERow)
                        ' NewRow has already run InitRow; this then sets PKEY to a fresh GUID in
                        ' "N" form, 32 hex digits without hyphens.
                        result.PKEY = Guid.NewGuid.ToString("N")
                        ' REFPKEY is the key the index lookup above searches on; without it the
                        ' new row could never be found again from this parent.
                        result.REFPKEY = PKEY
                        ' Only after AddRow does the row belong to the table; a row from NewRow
                        ' alone is not stored.
                        tbl.AddRow(result)
                        Return result
                    Else
                        ' If more than one child shares this REFPKEY, only the first row in the
                        ' index result is used and the rest are ignored.
                        Return CType(tblRows(0), RGPOST02View.ABRCODETable.ABRCODERow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' The lookup code itself, read from and written to the child row's VALUEDB.
            ''' </summary>
            Public Property ABRCODE() As String
                Get
                    Return ABRCODE_Row.VALUEDB
                End Get
                Set
                    ' With evaluates ABRCODE_Row once, so the whole setter works on a single child
                    ' row and runs the lookup or creation only once.
                    With ABRCODE_Row
                        ' Writes happen only when the comparison helper reports that the stored
                        ' code and the new value differ, so setting the same code again leaves the
                        ' child row untouched.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
                            ' Change
                            .VALUEDB = Value
                            ' VALUE gets the raw code too, so straight after a change ABRCODE_DESC
                            ' returns the code itself (set "X", the description reads "X") until
                            ' something else fills VALUE.
                            .VALUE = Value
                            ' VALUE1 is reset on every change, so nothing left there from the
                            ' previous code survives.
                            .VALUE1 = Nothing
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE, not VALUEDB; like the code getter, it creates the child row if none
            ''' exists yet.
            ''' </summary>
            Public ReadOnly Property ABRCODE_DESC() As String
                Get
                    Return ABRCODE_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same find-or-create pattern as ABRCODE_Row, applied to the BEAGRU child table and
            ''' keyed by this row's PKEY.
            ''' </summary>
            Public ReadOnly Property BEAGRU_Row() As RGPOST02View.BEAGRUTable.BEAGRURow
                Get
                    Dim tbl As BEAGRUTable = DirectCast(GetSafeChildTableProperties("BEAGRU"), BEAGRUTable)
                    Dim tblRows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                    If (tblRows.Count = 0) Then
                        Dim result As RGPOST02View.BEAGRUTable.BEAGRURow = CType(tbl.NewRow, RGPOST02View.BEAGRUTable.BEAGRURow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        tbl.AddRow(result)
                        Return result
                    Else
                        Return CType(tblRows(0), RGPOST02View.BEAGRUTable.BEAGRURow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Works like ABRCODE: on a change it copies the value into VALUEDB and VALUE and
            ''' clears VALUE1.
            ''' </summary>
            Public Property BEAGRU() As String
                Get
                    Return BEAGRU_Row.VALUEDB
                End Get
                Set
                    With BEAGRU_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
                            ' Change
                            .VALUEDB = Value
                            .VALUE = Value
                            .VALUE1 = Nothing
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the BEAGRU child's VALUE, creating the child row first if needed.
            ''' </summary>
            Public ReadOnly Property BEAGRU_DESC() As String
                Get
                    Return BEAGRU_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the BTRCODE child table; the new row gets a GUID PKEY and REFPKEY
            ''' = this PKEY.
            ''' </summary>
            Public ReadOnly Property BTRCODE_Row() As RGPOST02View.BTRCODETable.BTRCODERow
                Get
                    Dim tbl As BTRCODETable = DirectCast(GetSafeChildTableProperties("BTRCODE"), BTRCODETable)
                    Dim tblRows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                    If (tblRows.Count = 0) Then
                        Dim result As RGPOST02View.BTRCODETable.BTRCODERow = CType(tbl.NewRow, RGPOST02View.BTRCODETable.BTRCODERow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        tbl.AddRow(result)
                        Return result
                    Else
                        Return CType(tblRows(0), RGPOST02View.BTRCODETable.BTRCODERow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Unlike ABRCODE, BEAGRU and UIDBEA, this setter writes only VALUEDB and VALUE and
            ''' leaves VALUE1 as it was.
            ''' </summary>
            Public Property BTRCODE() As String
                Get
                    Return BTRCODE_Row.VALUEDB
                End Get
                Set
                    With BTRCODE_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
                            ' Change
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the BTRCODE child's VALUE, which equals the code right after a change made
            ''' through BTRCODE.
            ''' </summary>
            Public ReadOnly Property BTRCODE_DESC() As String
                Get
                    Return BTRCODE_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the FREMDWSL child table, using the first row indexed under this
            ''' PKEY.
            ''' </summary>
            Public ReadOnly Property FREMDWSL_Row() As RGPOST02View.FREMDWSLTable.FREMDWSLRow
                Get
                    Dim tbl As FREMDWSLTable = DirectCast(GetSafeChildTableProperties("FREMDWSL"), FREMDWSLTable)
                    Dim tblRows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                    If (tblRows.Count = 0) Then
                        Dim result As RGPOST02View.FREMDWSLTable.FREMDWSLRow = CType(tbl.NewRow, RGPOST02View.FREMDWSLTable.FREMDWSLRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        tbl.AddRow(result)
                        Return result
                    Else
                        Return CType(tblRows(0), RGPOST02View.FREMDWSLTable.FREMDWSLRow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' On a change it writes VALUEDB and VALUE only; VALUE1 is not reset here.
            ''' </summary>
            Public Property FREMDWSL() As String
                Get
                    Return FREMDWSL_Row.VALUEDB
                End Get
                Set
                    With FREMDWSL_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
                            ' Change
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reading this may add an empty FREMDWSL child row if none exists yet.
            ''' </summary>
            Public ReadOnly Property FREMDWSL_DESC() As String
                Get
                    Return FREMDWSL_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the IDCODE child table, same steps as the other lookups.
            ''' </summary>
            Public ReadOnly Property IDCODE_Row() As RGPOST02View.IDCODETable.IDCODERow
                Get
                    Dim tbl As IDCODETable = DirectCast(GetSafeChildTableProperties("IDCODE"), IDCODETable)
                    Dim tblRows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                    If (tblRows.Count = 0) Then
                        Dim result As RGPOST02View.IDCODETable.IDCODERow = CType(tbl.NewRow, RGPOST02View.IDCODETable.IDCODERow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        tbl.AddRow(result)
                        Return result
                    Else
                        Return CType(tblRows(0), RGPOST02View.IDCODETable.IDCODERow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' On a change it copies the value into VALUEDB and VALUE and leaves VALUE1 untouched.
            ''' </summary>
            Public Property IDCODE() As String
                Get
                    Return IDCODE_Row.VALUEDB
                End Get
                Set
                    With IDCODE_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
                            ' Change
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE from the IDCODE child, creating that child if missing.
            ''' </summary>
            Public ReadOnly Property IDCODE_DESC() As String
                Get
                    Return IDCODE_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the KNDAKTIVCD child table, keyed by REFPKEY = this PKEY.
            ''' </summary>
            Public ReadOnly Property KNDAKTIVCD_Row() As RGPOST02View.KNDAKTIVCDTable.KNDAKTIVCDRow
                Get
                    Dim tbl As KNDAKTIVCDTable = DirectCast(GetSafeChildTableProperties("KNDAKTIVCD"), KNDAKTIVCDTable)
                    Dim tblRows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                    If (tblRows.Count = 0) Then
                        Dim result As RGPOST02View.KNDAKTIVCDTable.KNDAKTIVCDRow = CType(tbl.NewRow, RGPOST02View.KNDAKTIVCDTable.KNDAKTIVCDRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        tbl.AddRow(result)
                        Return result
                    Else
                        Return CType(tblRows(0), RGPOST02View.KNDAKTIVCDTable.KNDAKTIVCDRow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Writes VALUEDB and VALUE only when the comparison helper reports a difference;
            ''' VALUE1 is kept.
            ''' </summary>
            Public Property KNDAKTIVCD() As String
                Get
                    Return KNDAKTIVCD_Row.VALUEDB
                End Get
                Set
                    With KNDAKTIVCD_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
                            ' Change
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the KNDAKTIVCD child's VALUE; a read can still add a child row.
            ''' </summary>
            Public ReadOnly Property KNDAKTIVCD_DESC() As String
                Get
                    Return KNDAKTIVCD_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the KNDCODE child table.
            ''' </summary>
            Public ReadOnly Property KNDCODE_Row() As RGPOST02View.KNDCODETable.KNDCODERow
                Get
                    Dim tbl As KNDCODETable = DirectCast(GetSafeChildTableProperties("KNDCODE"), KNDCODETable)
                    Dim tblRows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                    If (tblRows.Count = 0) Then
                        Dim result As RGPOST02View.KNDCODETable.KNDCODERow = CType(tbl.NewRow, RGPOST02View.KNDCODETable.KNDCODERow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        tbl.AddRow(result)
                        Return result
                    Else
                        Return CType(tblRows(0), RGPOST02View.KNDCODETable.KNDCODERow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' On a change it copies the value into VALUEDB and VALUE; VALUE1 is not reset.
            ''' </summary>
            Public Property KNDCODE() As String
                Get
                    Return KNDCODE_Row.VALUEDB
                End Get
                Set
                    With KNDCODE_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
                            ' Change
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the KNDCODE child's VALUE, creating the child first if none is indexed under
            ''' this PKEY.
            ''' </summary>
            Public ReadOnly Property KNDCODE_DESC() As String
                Get
                    Return KNDCODE_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the SECID child table.
            ''' </summary>
            Public ReadOnly Property SECID_Row() As RGPOST02View.SECIDTable.SECIDRow
                Get
                    Dim tbl As SECIDTable = DirectCast(GetSafeChildTableProperties("SECID"), SECIDTable)
                    Dim tblRows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                    If (tblRows.Count = 0) Then
                        Dim result As RGPOST02View.SECIDTable.SECIDRow = CType(tbl.NewRow, RGPOST02View.SECIDTable.SECIDRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        tbl.AddRow(result)
                        Return result
                    Else
                        Return CType(tblRows(0), RGPOST02View.SECIDTable.SECIDRow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' On a change it writes VALUEDB and VALUE and leaves VALUE1 unchanged.
            ''' </summary>
            Public Property SECID() As String
                Get
                    Return SECID_Row.VALUEDB
                End Get
                Set
                    With SECID_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
                            ' Change
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the SECID child's VALUE; the getter used here can add a row.
            ''' </summary>
            Public ReadOnly Property SECID_DESC() As String
                Get
                    Return SECID_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the UIDBEA child table, the last lookup on this row.
            ''' </summary>
            Public ReadOnly Property UIDBEA_Row() As RGPOST02View.UIDBEATable.UIDBEARow
                Get
                    Dim tbl As UIDBEATable = DirectCast(GetSafeChildTableProperties("UIDBEA"), UIDBEATable)
                    Dim tblRows = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                    If (tblRows.Count = 0) Then
                        Dim result As RGPOST02View.UIDBEATable.UIDBEARow = CType(tbl.NewRow, RGPOST02View.UIDBEATable.UIDBEARow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        tbl.AddRow(result)
                        Return result
                    Else
                        Return CType(tblRows(0), RGPOST02View.UIDBEATable.UIDBEARow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Like ABRCODE and BEAGRU, a change to UIDBEA writes VALUEDB and VALUE and also clears
            ''' VALUE1.
            ''' </summary>
            Public Property UIDBEA() As String
                Get
                    Return UIDBEA_Row.VALUEDB
                End Get
                Set
                    With UIDBEA_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
                            ' Change
                            .VALUEDB = Value
                            .VALUE = Value
                            ' Resetting VALUE1 keeps it from holding data tied to the old UIDBEA
                            ' value.
                            .VALUE1 = Nothing
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the UIDBEA child's VALUE, creating the child if none exists yet.
            ''' </summary>
            Public ReadOnly Property UIDBEA_DESC() As String
                Get
                    Return UIDBEA_Row.VALUE
                End Get
            End Property

        End Class

#End Region

    End Class

#End Region

#Region "Tables"

    ''' <summary>
    ''' The child table behind the ABRCODE lookup: nine typed columns, linked to an RGPOST02 row
    ''' through REFPKEY and marked as an import dictionary lookup table.
    ''' </summary>
    Public Class ABRCODETable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The ReadOnly column fields are set only in the constructors; the row properties and the
        ''' parent's REFPKEY index lookup refer to these instances directly.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless and Protected, so outside code cannot use it; Clone calls it, which means
        ''' the new table is built without a parent table being passed in.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ABRCODE")

            ' Initialize Columns
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")

            ' Columns are added before InitClass runs, so InitClass sees the full nine-column set
            ' in this order.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The constructor used to attach the table under an RGPOST02Table; it builds the same
        ''' columns as the parameterless one.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGPOST02View.RGPOST02Table)
            MyBase.New("ABRCODE", parentTable)

            ' Initialize Columns
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Makes a new, parentless ABRCODETable and hands it to InitClone, which decides what is
        ''' carried over from this instance.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ABRCODETable)
        End Function

        ''' <summary>
        ''' Registers the nine columns in a fixed order: keys first, then IDX, then the VALUE
        ''' fields.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
            Columns.Add(VALUE1Column)
        End Sub

        ''' <summary>
        ''' Runs for every row made by NewRow and fills the primary-key column from the row's
        ''' RowIdentifier before any caller-supplied values.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Fill Default Values
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' Creates a typed ABRCODERow bound to this table and passes it through InitRow; the row is
        ''' not added to the table until AddRow is called.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New ABRCODERow(Me))
        End Function

        ''' <summary>
        ''' Tells the base table which row class it holds: ABRCODERow, the same type NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ABRCODERow)
            End Get
        End Property

        ''' <summary>
        ''' Marks this as an importdiclookup table; the value is fixed for every instance.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.importdiclookup
            End Get
        End Property

#Region "Rows"

        ''' <summary>
        ''' Typed row for ABRCODETable; each property reads or writes its column through Get and Set
        ''' on the owning table.
        ''' </summary>
        Public Class ABRCODERow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ABRCODETable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Every accessor casts _container to ABRCODETable, so a row only works while it
            ''' belongs to an ABRCODETable; another type throws InvalidCastException.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, ABRCODETable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, ABRCODETable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, ABRCODETable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, ABRCODETable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The only Integer column; the rest are strings.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(_container, ABRCODETable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(DirectCast(_container, ABRCODETable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the text that RGPOST02Row.ABRCODE_DESC returns; the parent setter overwrites
            ''' it with the raw code on each change.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, ABRCODETable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, ABRCODETable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, ABRCODETable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, ABRCODETable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, ABRCODETable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, ABRCODETable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, ABRCODETable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, ABRCODETable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the code itself; the parent's ABRCODE getter reads it and its setter compares
            ''' against it before writing.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, ABRCODETable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, ABRCODETable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Cleared to Nothing by the parent's ABRCODE setter whenever the code changes.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return Me.Get(DirectCast(_container, ABRCODETable).VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, ABRCODETable).VALUE1Column, value)
                End Set
            End Property

        End Class

#End Region

    End Class

    Partial Public Class BEAGRUTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The BEAGRU child table declares the same nine columns as ABRCODETable, with the same
        ''' names and types.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Protected and parentless, used by Clone to build the new instance.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BEAGRU")

            ' Initialize Columns
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches the table under an RGPOST02Table and builds the same column set as the
        ''' parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGPOST02View.RGPOST02Table)
            MyBase.New("BEAGRU", parentTable)

            ' Initialize Columns
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Makes a new parentless BEAGRUTable and passes it to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BEAGRUTable)
        End Function

        ''' <summary>
        ''' Adds the nine columns in the same order as ABRCODETable, so both tables share one column
        ''' layout.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
            Columns.Add(VALUE1Column)
        End Sub

    End Class

#End Region

End Class
End Namespace
