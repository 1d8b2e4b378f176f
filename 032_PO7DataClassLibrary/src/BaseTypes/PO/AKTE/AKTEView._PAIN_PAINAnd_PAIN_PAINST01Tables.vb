' Defines in-memory model tables nested in AKTEView: extra string accessors on STATUSTXRow, a
' _PAIN_PAIN table that owns three child tables, and a _PAIN_PAINST01 table that owns a
' _PAIN_LINEFEED child table. A table built with a parent registers its columns, creates its child
' tables, links its own PKEY to each child's REFPKEY through named relations, and only then runs
' InitClass. Rows read and write values through the column objects of their table, reached by
' casting the row's container. The single-value child properties on a row look up the child row
' whose REFPKEY equals the row's PKEY, create and add one on first access, and keep the child's
' VALUEDB and VALUE equal when written. Both tables report Temporary as their kind.
Imports PatConstants
Imports Microsoft.VisualBasic.CallType
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Common
Imports System.Data.SqlClient
Imports tdg = ObroFen.Data.Generic
Imports PO7DataClassLibrary.BaseTypes.PO.AKTE

Namespace BaseTypes.PO.AKTE
Partial Public Class AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class STATUSTXTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class STATUSTXRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Each accessor in this partial row casts _container to STATUSTXTable to reach the
            ''' column object, so the row must belong to a STATUSTXTable or DirectCast throws
            ''' InvalidCastException; Get and Set then read or write that column's String value for
            ''' this row.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, STATUSTXTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, STATUSTXTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, STATUSTXTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, STATUSTXTable).VALUEDBColumn, value)
                End Set
            End Property

            Public Property VALUE1 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, STATUSTXTable).VALUE1Column)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, STATUSTXTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, STATUSTXTable).VALUE2Column)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, STATUSTXTable).VALUE2Column, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Table registered under the name _PAIN_PAIN whose rows are parents of the _PAIN_PAINST01,
    ''' _PAIN_USERDATAENIDBER and _PAIN_USERDATZUIDBER tables, linked from this table's PKEY to each
    ''' child's REFPKEY.
    ''' </summary>
    Public Class _PAIN_PAINTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Every column here is a String with a default of Nothing and an empty filter array, since
        ''' New ModelColumnFilter(-1) {} creates a zero-length array; PKEY is the only column
        ''' flagged IsPKey, and InitRow fills it for each new row.
        ''' </summary>
        Public ReadOnly PKEYColumn As New tdg.ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter(-1) {}) With {.IsPKey = True}
        Public ReadOnly BEZEICHNUNGColumn As New tdg.ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter(-1) {})
        Public ReadOnly CONTEXTColumn As New tdg.ModelColumn(Of String)("CONTEXT", Nothing, New ModelColumnFilter(-1) {})
        Public ReadOnly PATTERNPKEYColumn As New tdg.ModelColumn(Of String)("PATTERNPKEY", Nothing, New ModelColumnFilter(-1) {})
        Public ReadOnly REFPKEYColumn As New tdg.ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter(-1) {})

        ''' <summary>
        ''' Used only by Clone: it adds the columns and runs InitClass but creates no child tables
        ''' and no relations, and it has no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("_PAIN_PAIN")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The order is fixed: columns first, then the child tables, then the relations that name
        ''' both sides, and InitClass last so that it runs on a fully built table.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTETable)
            MyBase.New("_PAIN_PAIN", DirectCast(parentTable, ObroFen.Data.Specialized.ModelTable))
            AddColumns()
            CreateChildTables()
            ' Me.Column("_PAIN_PAINST01", "REFPKEY") resolves the child table by name, so this
            ' call and the next two must come after CreateChildTables; moving them earlier would
            ' leave nothing to link to.
            Me.CreateRelation("PAIN_PAINST01", Me.Columns.Column("PKEY"), Me.Column("_PAIN_PAINST01", "REFPKEY"), True)
            Me.CreateRelation("PAIN_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("_PAIN_USERDATAENIDBER", "REFPKEY"), True)
            Me.CreateRelation("PAIN_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("_PAIN_USERDATZUIDBER", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy is built through the protected parameterless constructor and then passed to
        ''' InitClone, so whatever the copy holds beyond the columns comes from InitClone, not from
        ''' this constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New _PAIN_PAINTable())
        End Function

        ''' <summary>
        ''' Called by both constructors, so a table and its clone list the same five columns in the
        ''' same order.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(BEZEICHNUNGColumn)
            Me.Columns.Add(CONTEXTColumn)
            Me.Columns.Add(PATTERNPKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
        End Sub

        ''' <summary>
        ''' The local variables are not read afterwards; each child table is constructed with Me as
        ''' its parent, and the relation calls in the constructor then find them by name. Since the
        ''' method is Overridable, an override must still provide tables under the names those
        ''' relation calls expect.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim _pain_painst01Table As New _PAIN_PAINST01Table(Me)
            Dim _pain_userdataenidberTable As New _PAIN_USERDATAENIDBERTable(Me)
            Dim _pain_userdatzuidberTable As New _PAIN_USERDATZUIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Every new row gets its primary key from its RowIdentifier before it is returned, so a
        ''' row already has a PKEY value when it is added; the child rows created by the
        ''' find-or-create properties below have this value replaced by a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New _PAIN_PAINRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(_PAIN_PAINRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.Temporary
            End Get
        End Property

        ''' <summary>
        ''' Row type of _PAIN_PAINTable. Besides plain column accessors, it exposes one value each
        ''' from the _PAIN_USERDATAENIDBER and _PAIN_USERDATZUIDBER child tables as if they were
        ''' columns of this row.
        ''' </summary>
        Public Class _PAIN_PAINRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As _PAIN_PAINTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, _PAIN_PAINTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, _PAIN_PAINTable).PKEYColumn, value)
                End Set
            End Property

            Public Property BEZEICHNUNG As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, _PAIN_PAINTable).BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, _PAIN_PAINTable).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property CONTEXT As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, _PAIN_PAINTable).CONTEXTColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, _PAIN_PAINTable).CONTEXTColumn, value)
                End Set
            End Property

            Public Property PATTERNPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, _PAIN_PAINTable).PATTERNPKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, _PAIN_PAINTable).PATTERNPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, _PAIN_PAINTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, _PAIN_PAINTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Find-or-create: looks up the REFPKEY index of the child table with this row's PKEY
            ''' and returns the first match. For example, for PKEY "A" with no child row yet, a new
            ''' row with REFPKEY "A" is made, added and returned; if several child rows share
            ''' REFPKEY "A", only rows(0) is used and the rest are ignored.
            ''' </summary>
            Public ReadOnly Property _PAIN_USERDATAENIDBER_Row As _PAIN_USERDATAENIDBERTable._PAIN_USERDATAENIDBERRow
                Get
                    Dim result As _PAIN_USERDATAENIDBERTable._PAIN_USERDATAENIDBERRow

                    Dim fkReftable As _PAIN_USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("_PAIN_USERDATAENIDBER"), _PAIN_USERDATAENIDBERTable)

                    Dim rows As ModelRowCollection = fkReftable.IndexContainer.GetIndex(fkReftable.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        result = DirectCast(rows(0), _PAIN_USERDATAENIDBERTable._PAIN_USERDATAENIDBERRow)
                    Else
                        result = DirectCast(fkReftable.NewRow(), _PAIN_USERDATAENIDBERTable._PAIN_USERDATAENIDBERRow)
                        ' Format "N" gives 32 hex digits with no hyphens; this replaces the
                        ' RowIdentifier-based key that InitRow gave the child row.
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = Me.PKEY
                        ' The row is added before it is returned, so even a read of
                        ' _PAIN_USERDATAENIDBER or its _DESC leaves a new row in the child table.
                        fkReftable.AddRow(result)

                    End If
                    Return result

                End Get
            End Property

            ''' <summary>
            ''' Reads and writes VALUEDB of the linked child row; both directions go through
            ''' _PAIN_USERDATAENIDBER_Row, so either one creates the child row if it is missing.
            ''' </summary>
            Public Property _PAIN_USERDATAENIDBER As String
                Get
                    Dim fkrow As _PAIN_USERDATAENIDBERTable._PAIN_USERDATAENIDBERRow = Me._PAIN_USERDATAENIDBER_Row
                    Return fkrow.VALUEDB
                End Get
                Set(value As String)

                    Dim fkrow As _PAIN_USERDATAENIDBERTable._PAIN_USERDATAENIDBERRow = Me._PAIN_USERDATAENIDBER_Row
                    ' Only a differing value is written, so setting the current value again
                    ' changes neither field. Both VALUEDB and VALUE get the same value, which
                    ' keeps _PAIN_USERDATAENIDBER_DESC equal to the stored value after any write
                    ' made here.
                    If Not CommonFunctions.Compare.String(fkrow.VALUEDB, value) Then
                        fkrow.VALUEDB = value
                        fkrow.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE rather than VALUEDB; the two differ only if VALUE was changed directly
            ''' on the child row and not through the setter above.
            ''' </summary>
            Public ReadOnly Property _PAIN_USERDATAENIDBER_DESC As String
                Get
                    Dim fkrow As _PAIN_USERDATAENIDBERTable._PAIN_USERDATAENIDBERRow = Me._PAIN_USERDATAENIDBER_Row
                    Return fkrow.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same find-or-create lookup as _PAIN_USERDATAENIDBER_Row, against the
            ''' _PAIN_USERDATZUIDBER table: first row whose REFPKEY equals this PKEY, or a new row
            ''' with a GUID PKEY that is added to that table.
            ''' </summary>
            Public ReadOnly Property _PAIN_USERDATZUIDBER_Row As _PAIN_USERDATZUIDBERTable._PAIN_USERDATZUIDBERRow
                Get
                    Dim result As _PAIN_USERDATZUIDBERTable._PAIN_USERDATZUIDBERRow

                    Dim fkReftable As _PAIN_USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("_PAIN_USERDATZUIDBER"), _PAIN_USERDATZUIDBERTable)

                    Dim rows As ModelRowCollection = fkReftable.IndexContainer.GetIndex(fkReftable.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        result = DirectCast(rows(0), _PAIN_USERDATZUIDBERTable._PAIN_USERDATZUIDBERRow)
                    Else
                        result = DirectCast(fkReftable.NewRow(), _PAIN_USERDATZUIDBERTable._PAIN_USERDATZUIDBERRow)
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = Me.PKEY
                        fkReftable.AddRow(result)

                    End If
                    Return result

                End Get
            End Property

            ''' <summary>
            ''' Getter returns VALUEDB; the setter writes VALUEDB and VALUE together only when the
            ''' new value differs from VALUEDB.
            ''' </summary>
            Public Property _PAIN_USERDATZUIDBER As String
                Get
                    Dim fkrow As _PAIN_USERDATZUIDBERTable._PAIN_USERDATZUIDBERRow = Me._PAIN_USERDATZUIDBER_Row
                    Return fkrow.VALUEDB
                End Get
                Set(value As String)

                    Dim fkrow As _PAIN_USERDATZUIDBERTable._PAIN_USERDATZUIDBERRow = Me._PAIN_USERDATZUIDBER_Row
                    If Not CommonFunctions.Compare.String(fkrow.VALUEDB, value) Then
                        fkrow.VALUEDB = value
                        fkrow.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Reading this creates the child row if none exists yet, like the other accessors that
            ''' go through _PAIN_USERDATZUIDBER_Row.
            ''' </summary>
            Public ReadOnly Property _PAIN_USERDATZUIDBER_DESC As String
                Get
                    Dim fkrow As _PAIN_USERDATZUIDBERTable._PAIN_USERDATZUIDBERRow = Me._PAIN_USERDATZUIDBER_Row
                    Return fkrow.VALUE
                End Get
            End Property
        End Class

    End Class

    ''' <summary>
    ''' Child table of _PAIN_PAINTable, whose REFPKEY is matched to the parent PKEY by the
    ''' PAIN_PAINST01 relation; it is in turn the parent of _PAIN_LINEFEED.
    ''' </summary>
    Public Class _PAIN_PAINST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New tdg.ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter(-1) {}) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New tdg.ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ModelColumnFilter(-1) {})
        Public ReadOnly USERDATAENIDBERColumn As New tdg.ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ModelColumnFilter(-1) {})
        Public ReadOnly REFPKEYColumn As New tdg.ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter(-1) {})
        Public ReadOnly REFPKEYMAINColumn As New tdg.ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter(-1) {})
        ''' <summary>
        ''' IDX and TARGETROWIDX are the only Integer columns and default to 0; all other columns
        ''' are Strings defaulting to Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New tdg.ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter(-1) {})
        Public ReadOnly TARGETTABLENAMEColumn As New tdg.ModelColumn(Of String)("TARGETTABLENAME", Nothing, New ModelColumnFilter(-1) {})
        Public ReadOnly TARGETCOLUMNNAMEColumn As New tdg.ModelColumn(Of String)("TARGETCOLUMNNAME", Nothing, New ModelColumnFilter(-1) {})
        Public ReadOnly INSTRUCTIONColumn As New tdg.ModelColumn(Of String)("INSTRUCTION", Nothing, New ModelColumnFilter(-1) {})
        Public ReadOnly TARGETROWIDXColumn As New tdg.ModelColumn(Of Integer)("TARGETROWIDX", 0, New ModelColumnFilter(-1) {})
        Public ReadOnly FEGRUIDColumn As New tdg.ModelColumn(Of String)("FEGRUID", Nothing, New ModelColumnFilter(-1) {})
        Public ReadOnly FIELDIDColumn As New tdg.ModelColumn(Of String)("FIELDID", Nothing, New ModelColumnFilter(-1) {})

        Protected Sub New()
            MyBase.New("_PAIN_PAINST01")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Same build order as _PAIN_PAINTable: columns, the _PAIN_LINEFEED child table, then the
        ''' PAINST01_LINEFEED relation that resolves that child by name, then InitClass.
        ''' </summary>
        Public Sub New(ByVal parentTable As _PAIN_PAINTable)
            MyBase.New("_PAIN_PAINST01", DirectCast(parentTable, ObroFen.Data.Specialized.ModelTable))
            AddColumns()
            CreateChildTables()
            Me.CreateRelation("PAINST01_LINEFEED", Me.Columns.Column("PKEY"), Me.Column("_PAIN_LINEFEED", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' Like _PAIN_PAINTable.Clone, the copy starts from the parameterless constructor, so this
        ''' constructor creates no child table or relation for it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New _PAIN_PAINST01Table())
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(USERDATZUIDBERColumn)
            Me.Columns.Add(USERDATAENIDBERColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(REFPKEYMAINColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(TARGETTABLENAMEColumn)
            Me.Columns.Add(TARGETCOLUMNNAMEColumn)
            Me.Columns.Add(INSTRUCTIONColumn)
            Me.Columns.Add(TARGETROWIDXColumn)
            Me.Columns.Add(FEGRUIDColumn)
            Me.Columns.Add(FIELDIDColumn)
        End Sub

        Protected Overridable Sub CreateChildTables()
            Dim _pain_linefeedTable As New _PAIN_LINEFEEDTable(Me)
        End Sub

        ''' <summary>
        ''' As in _PAIN_PAINTable, the primary key of each new row is set from its RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New _PAIN_PAINST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(_PAIN_PAINST01Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.Temporary
            End Get
        End Property

        ''' <summary>
        ''' Row type of _PAIN_PAINST01Table; its accessors cast _container to that table, and it
        ''' exposes one value from its _PAIN_LINEFEED child row.
        ''' </summary>
        Public Class _PAIN_PAINST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As _PAIN_PAINST01Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, _PAIN_PAINST01Table).PKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, _PAIN_PAINST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, _PAIN_PAINST01Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, _PAIN_PAINST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, _PAIN_PAINST01Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, _PAIN_PAINST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, _PAIN_PAINST01Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, _PAIN_PAINST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, _PAIN_PAINST01Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, _PAIN_PAINST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(_container, _PAIN_PAINST01Table).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](Of Integer)(DirectCast(_container, _PAIN_PAINST01Table).IDXColumn, value)
                End Set
            End Property

            Public Property TARGETTABLENAME As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, _PAIN_PAINST01Table).TARGETTABLENAMEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, _PAIN_PAINST01Table).TARGETTABLENAMEColumn, value)
                End Set
            End Property

            Public Property TARGETCOLUMNNAME As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, _PAIN_PAINST01Table).TARGETCOLUMNNAMEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, _PAIN_PAINST01Table).TARGETCOLUMNNAMEColumn, value)
                End Set
            End Property

            Public Property INSTRUCTION As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, _PAIN_PAINST01Table).INSTRUCTIONColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, _PAIN_PAINST01Table).INSTRUCTIONColumn, value)
                End Set
            End Property

            Public Property TARGETROWIDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(_container, _PAIN_PAINST01Table).TARGETROWIDXColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](Of Integer)(DirectCast(_container, _PAIN_PAINST01Table).TARGETROWIDXColumn, value)
                End Set
            End Property

            Public Property FEGRUID As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, _PAIN_PAINST01Table).FEGRUIDColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, _PAIN_PAINST01Table).FEGRUIDColumn, value)
                End Set
            End Property

            Public Property FIELDID As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, _PAIN_PAINST01Table).FIELDIDColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, _PAIN_PAINST01Table).FIELDIDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' First _PAIN_LINEFEED row whose REFPKEY equals this row's PKEY; if none exists, a new
            ''' row with a 32-digit GUID key and this PKEY as REFPKEY is added to the child table
            ''' and returned.
            ''' </summary>
            Public ReadOnly Property _PAIN_LINEFEED_Row As _PAIN_LINEFEEDTable._PAIN_LINEFEEDRow
                Get
                    Dim result As _PAIN_LINEFEEDTable._PAIN_LINEFEEDRow

                    Dim fkReftable As _PAIN_LINEFEEDTable = DirectCast(GetSafeChildTableProperties("_PAIN_LINEFEED"), _PAIN_LINEFEEDTable)

                    Dim rows As ModelRowCollection = fkReftable.IndexContainer.GetIndex(fkReftable.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        result = DirectCast(rows(0), _PAIN_LINEFEEDTable._PAIN_LINEFEEDRow)
                    Else
                        result = DirectCast(fkReftable.NewRow(), _PAIN_LINEFEEDTable._PAIN_LINEFEEDRow)
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = Me.PKEY
                        fkReftable.AddRow(result)

                    End If
                    Return result

                End Get
            End Property

            ''' <summary>
            ''' Same pattern as the user-data properties: the getter returns VALUEDB, and the setter
            ''' writes VALUEDB and VALUE together only when Compare.String reports a difference from
            ''' the stored VALUEDB.
            ''' </summary>
            Public Property _PAIN_LINEFEED As String
                Get
                    Dim fkrow As _PAIN_LINEFEEDTable._PAIN_LINEFEEDRow = Me._PAIN_LINEFEED_Row
                    Return fkrow.VALUEDB
                End Get
                Set(value As String)

                    Dim fkrow As _PAIN_LINEFEEDTable._PAIN_LINEFEEDRow = Me._PAIN_LINEFEED_Row
                    If Not CommonFunctions.Compare.String(fkrow.VALUEDB, value) Then
                        fkrow.VALUEDB = value
                        fkrow.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the linked row, creating that row first if none is linked yet.
            ''' </summary>
            Public ReadOnly Property _PAIN_LINEFEED_DESC As String
                Get
                    Dim fkrow As _PAIN_LINEFEEDTable._PAIN_LINEFEEDRow = Me._PAIN_LINEFEED_Row
                    Return fkrow.VALUE
                End Get
            End Property
        End Class

    End Class

    Partial Public Class _PAIN_USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' These ReadOnly fields have no initializers, so the language allows them to be set only
        ''' in a constructor of this class. PKEYColumn, REFPKEYColumn, VALUEDBColumn and VALUEColumn
        ''' must hold column objects before the accessors in _PAIN_PAINRow use them, for example the
        ''' REFPKEY index lookup in _PAIN_USERDATAENIDBER_Row.
        ''' </summary>
        Public ReadOnly PKEYColumn As tdg.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As tdg.ModelColumn(Of String)
        Public ReadOnly IDXColumn As tdg.ModelColumn(Of Integer)
        Public ReadOnly IDColumn As tdg.ModelColumn(Of String)
        Public ReadOnly IDFICColumn As tdg.ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As tdg.ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As tdg.ModelColumn(Of String)
        Public ReadOnly IDDBColumn As tdg.ModelColumn(Of String)
        Public ReadOnly VALUEColumn As tdg.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As tdg.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As tdg.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As tdg.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As tdg.ModelColumn(Of String)

    End Class

End Class

End Namespace
