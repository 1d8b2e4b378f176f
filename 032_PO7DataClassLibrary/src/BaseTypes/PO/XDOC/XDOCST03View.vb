' Defines a two-level data model: an XDOCST03Table whose rows each link to a TXTIDTable child row
' through REFPKEY, which equals the parent PKEY. XDOCST03Row exposes the child's VALUEDB and VALUE
' as TXTID and TXTID_DESC. It finds the child through an index on REFPKEY and adds a child row
' when none exists. XDOCST03View flattens both tables into one row shape, taking TXTVALUE from the
' main table and five TXTID_ columns from the child table, and its XDOCST03RowView rows read and
' write through those view columns. Views are built by XDOCST03Table.CreateView, which picks a
' constructor by the parent row's runtime type.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Collections.Generic
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.XDOC

    Partial Public Class XDOCST03View
        Inherits ObroFen.Data.Specialized.ModelView


#Region "Fields"

        ''' <summary>
        ''' Each view column field stays Nothing until CreateColumns runs; the public Column
        ''' properties return these fields, and every XDOCST03RowView accessor depends on them, so
        ''' rows cannot be read or written before columns are created.
        ''' </summary>
        Protected _TXTVALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The five TXTID_ fields are backed by columns of the child TXTIDTable rather than of
        ''' XDOCST03Table, so a view row carries the main text value and the child text attributes
        ''' side by side.
        ''' </summary>
        Protected _TXTID_VALUEColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Root constructor: the view is built over the table itself with no parent row; every
        ''' constructor passes the same view name XDOC_XDOCST03 to the base.
        ''' </summary>
        Public Sub New(ByVal mt As XDOCST03Table)
            MyBase.New("XDOC_XDOCST03", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the static type of parentRow, matching the
        ''' branches XDOCST03Table.CreateView chooses between, and each forwards the row and
        ''' relation unchanged to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As XDOCView.XDOCRowView, ByVal relation As ModelRelation)
            MyBase.New("XDOC_XDOCST03", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As XDOCView.XDOCTable.XDOCRow, ByVal relation As ModelRelation)
            MyBase.New("XDOC_XDOCST03", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As XDOCST03RowView, ByVal relation As ModelRelation)
            MyBase.New("XDOC_XDOCST03", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As XDOCST03Table.XDOCST03Row, ByVal relation As ModelRelation)
            MyBase.New("XDOC_XDOCST03", parentRow, relation)
        End Sub

#End Region

#Region "Protected methods"

        ''' <summary>
        ''' Looks up both tables by key in _tables, so entries named XDOCST03 and TXTID must be
        ''' present; the casts throw InvalidCastException if either entry is of another table type.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim table As XDOCST03Table = CType(_tables.Value("XDOCST03"), XDOCST03Table)
            Dim txtTable As TXTIDTable = DirectCast(_tables.Value("TXTID"), TXTIDTable)
            ' Each view column is named after its source column and gets String.Empty as its last
            ' argument, with the third argument left out; it is added to Columns right after
            ' creation, so the view's column order follows these lines.
            _TXTVALUEColumn = New ModelColumn(Of String, String)("TXTVALUE", table.TXTVALUEColumn,, String.Empty)
            Columns.Add(_TXTVALUEColumn)
            ' From here on the source columns belong to TXTIDTable, and the view name gets the
            ' TXTID_ prefix to keep them apart from the main table's columns.
            _TXTID_VALUEColumn = New ModelColumn(Of String, String)("TXTID_VALUE", txtTable.VALUEColumn,, String.Empty)
            Columns.Add(_TXTID_VALUEColumn)
            _TXTID_VALUEFICColumn = New ModelColumn(Of String, String)("TXTID_VALUEFIC", txtTable.VALUEFICColumn,, String.Empty)
            Columns.Add(_TXTID_VALUEFICColumn)
            _TXTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("TXTID_VALUEQMODE", txtTable.VALUEQMODEColumn,, String.Empty)
            Columns.Add(_TXTID_VALUEQMODEColumn)
            _TXTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TXTID_VALUEINFOCONDPARAM", txtTable.VALUEINFOCONDPARAMColumn,, String.Empty)
            Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)
            _TXTID_VALUEDBColumn = New ModelColumn(Of String, String)("TXTID_VALUEDB", txtTable.VALUEDBColumn,, String.Empty)
            Columns.Add(_TXTID_VALUEDBColumn)
        End Sub

#End Region

#Region "Public properties"

        ''' <summary>
        ''' Read-only accessors hand out the view columns built in CreateColumns; XDOCST03RowView
        ''' uses them as the keys for its [Get] and [Set] calls.
        ''' </summary>
        Public ReadOnly Property TXTVALUEColumn As ModelColumn(Of String, String)
            Get
                Return _TXTVALUEColumn
            End Get
        End Property
        Public ReadOnly Property TXTID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property TXTID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property TXTID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEDBColumn
            End Get
        End Property

#End Region

#Region "ModelView Framework"

        ''' <summary>
        ''' Wraps each underlying row in an XDOCST03RowView tied to this view; the DirectCast throws
        ''' InvalidCastException if innerRow is not an XDOCST03Row, so only rows of that table can
        ''' back this view.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New XDOCST03RowView(Me, DirectCast(innerRow, XDOCST03Table.XDOCST03Row))
        End Function

        ''' <summary>
        ''' RowType reports the same wrapper type that NewRow produces, keeping the two in step.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(XDOCST03RowView)
            End Get
        End Property

#End Region

#Region "Nested type: XDOCST03RowView"

        Partial Public Class XDOCST03RowView
            Inherits ModelRowView


#Region "Public properties"

            ''' <summary>
            ''' Every accessor casts _container to XDOCST03View, so a row view works only inside
            ''' this view type, which NewRow ensures by passing Me; reads and writes go through the
            ''' view column rather than straight to the table row.
            ''' </summary>
            <System.ComponentModel.DisplayName("TXTVALUE")>
            Public Property TXTVALUE() As String
                Get
                    Return [Get](DirectCast(_container, XDOCST03View).TXTVALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, XDOCST03View).TXTVALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name TXTID_DESC labels the child VALUE column, the same value
            ''' XDOCST03Row exposes as TXTID_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("TXTID_DESC")>
            Public Property TXTID_VALUE() As String
                Get
                    Return [Get](DirectCast(_container, XDOCST03View).TXTID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, XDOCST03View).TXTID_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TXTID_VALUEFIC")>
            Public Property TXTID_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, XDOCST03View).TXTID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, XDOCST03View).TXTID_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TXTID_VALUEQMODE")>
            Public Property TXTID_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, XDOCST03View).TXTID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, XDOCST03View).TXTID_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TXTID_VALUEINFOCONDPARAM")>
            Public Property TXTID_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, XDOCST03View).TXTID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, XDOCST03View).TXTID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name TXTID labels the child VALUEDB column, matching XDOCST03Row.TXTID,
            ''' which reads VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("TXTID")>
            Public Property TXTID_VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, XDOCST03View).TXTID_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, XDOCST03View).TXTID_VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class

#End Region

#Region "Nested type: XDOCST03Table"

        ''' <summary>
        ''' Main table named XDOCST03 with seven columns, PKEY as its key and IDX as the only
        ''' Integer column; its public constructor makes it the parent of a TXTIDTable.
        ''' </summary>
        Public Class XDOCST03Table
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "Fields"

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey; InitRow fills it from each row's
            ''' RowIdentifier, and the XDOCST03_TXTID relation and TXTID_Row both join on it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly TXTVALUEColumn As ModelColumn(Of String)

#End Region

#Region "Constructors"

            ''' <summary>
            ''' Parameterless constructor used by Clone: it adds the same columns but, unlike the
            ''' public constructor, creates no child table and no relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("XDOCST03")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                TXTVALUEColumn = New ModelColumn(Of String)("TXTVALUE")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Columns are added first, then the TXTID child table is created, and only then the
            ''' relation, because CreateRelation names the TXTID table's REFPKEY column; InitClass
            ''' runs last in both constructors.
            ''' </summary>
            Public Sub New(ByVal parentTable As XDOCView.XDOCTable)
                MyBase.New("XDOCST03", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                TXTVALUEColumn = New ModelColumn(Of String)("TXTVALUE")
                AddColumns()
                CreateChildTables()
                ' Pairs this table's PKEY with TXTID.REFPKEY; XDOCST03Row.TXTID_Row uses the same
                ' pairing when it looks up or creates the child row.
                CreateRelation("XDOCST03_TXTID", Columns.Column("PKEY"), Column("TXTID", "REFPKEY"), True)
                InitClass()
            End Sub

#End Region

#Region "Public methods"

            ''' <summary>
            ''' Builds the clone from the parameterless constructor and leaves the rest to
            ''' InitClone, so the clone's constructor does not run CreateChildTables or
            ''' CreateRelation.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New XDOCST03Table())
            End Function

#End Region

#Region "Protected methods"

            ''' <summary>
            ''' Both constructors share this method, so their column sets and order stay identical.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(TXTVALUEColumn)
            End Sub

            ''' <summary>
            ''' Overridable, so a subclass can build other child tables; the TXTIDTable built with
            ''' Me as parent is not kept in a field, and rows reach it by name through
            ''' GetSafeChildTableProperties.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                Dim childTable As New TXTIDTable(Me)
            End Sub

#End Region

#Region "ModelView Framework"

            ''' <summary>
            ''' Picks the view constructor by the runtime type of parentRow: Nothing gives a root
            ''' view over this table, the four known row types each get their matching overload, and
            ''' any other type falls to the base implementation. For example, an
            ''' XDOCView.XDOCTable.XDOCRow reaches the third branch and yields a view under that row
            ''' with parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    Return New XDOCST03View(Me)
                ElseIf (TypeOf (parentRow) Is XDOCView.XDOCRowView) Then
                    Return New XDOCST03View(CType(parentRow, XDOCView.XDOCRowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is XDOCView.XDOCTable.XDOCRow) Then
                    Return New XDOCST03View(CType(parentRow, XDOCView.XDOCTable.XDOCRow), parentRelation)
                ElseIf (TypeOf (parentRow) Is XDOCST03RowView) Then
                    Return New XDOCST03View(CType(parentRow, XDOCST03RowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is XDOCST03Row) Then
                    Return New XDOCST03View(CType(parentRow, XDOCST03Row), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Gives each new row its RowIdentifier as primary key before any caller sees it;
            ''' callers may still overwrite PKEY afterwards.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row created here passes InitRow, so its PKEY starts as its RowIdentifier.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New XDOCST03Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(XDOCST03Row)
                End Get
            End Property

            ''' <summary>
            ''' CaptionTable here pairs with DescriptionTable on TXTIDTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.CaptionTable
                End Get
            End Property

#End Region

#Region "Nested type: XDOCST03Row"

            ''' <summary>
            ''' Typed row whose accessors cast _container to XDOCST03Table to reach the typed column
            ''' fields.
            ''' </summary>
            Public Class XDOCST03Row
                Inherits ObroFen.Data.ModelRow


#Region "Constructors"

                Public Sub New(ByVal table As XDOCST03Table)
                    MyBase.New(table)
                End Sub

#End Region

#Region "Public properties"

                ''' <summary>
                ''' Each accessor reads and writes through the table's typed column field; IDX is
                ''' the only non-String value.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, XDOCST03Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, XDOCST03Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER() As String
                    Get
                        Return [Get](DirectCast(_container, XDOCST03Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, XDOCST03Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER() As String
                    Get
                        Return [Get](DirectCast(_container, XDOCST03Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, XDOCST03Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, XDOCST03Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, XDOCST03Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return [Get](DirectCast(_container, XDOCST03Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, XDOCST03Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, XDOCST03Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, XDOCST03Table).IDXColumn, value)
                    End Set
                End Property

                Public Property TXTVALUE() As String
                    Get
                        Return [Get](DirectCast(_container, XDOCST03Table).TXTVALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, XDOCST03Table).TXTVALUEColumn, value)
                    End Set
                End Property

#End Region

#Region "Public properties"

                ''' <summary>
                ''' Finds or creates the TXTID child row for this record. The REFPKEY index is
                ''' queried with this row's PKEY, and on a hit the first match is returned while any
                ''' further matches are ignored. On a miss a new TXTID row gets a fresh GUID key,
                ''' points back at PKEY and is added to the child table, so a plain read can change
                ''' data. For example, a row with PKEY abc and no child gets a new child whose
                ''' REFPKEY is abc.
                ''' </summary>
                Public ReadOnly Property TXTID_Row As TXTIDTable.TXTIDRow
                    Get
                        ' Fetches the child table by the name TXTID rather than from a field of
                        ' this table.
                        Dim txtTable As TXTIDTable = DirectCast(GetSafeChildTableProperties("TXTID"), TXTIDTable)

                        Dim mrc As ModelRowCollection = txtTable.IndexContainer.GetIndex(New ModelColumn() {txtTable.REFPKEYColumn}).Rows(PKEY)
                        If (mrc.Count <> 0) Then
                            Return DirectCast(mrc(0), TXTIDTable.TXTIDRow)
                        End If

                        ' NewRow has already set PKEY to the RowIdentifier through InitRow; the
                        ' next line replaces it with Guid.NewGuid formatted with N, that is 32 hex
                        ' digits without hyphens.
                        Dim txtRow As TXTIDTable.TXTIDRow = DirectCast(txtTable.NewRow(), TXTIDTable.TXTIDRow)
                        txtRow.PKEY = Guid.NewGuid().ToString("N")
                        ' REFPKEY must equal this row's PKEY, or the index lookup above would not
                        ' match this child on a later read.
                        txtRow.REFPKEY = PKEY
                        txtTable.AddRow(txtRow)
                        Return txtRow
                    End Get
                End Property

                ''' <summary>
                ''' TXTID is the child's VALUEDB; reading it goes through TXTID_Row, so it may add a
                ''' child row.
                ''' </summary>
                Public Property TXTID() As String
                    Get
                        Return TXTID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' With evaluates TXTID_Row once, so one lookup serves both the comparison
                        ' and the writes.
                        With TXTID_Row
                            ' Writes only when Compare.String reports a difference, and then sets
                            ' VALUE to the same text as VALUEDB. For example, with VALUEDB A and
                            ' VALUE Alpha, setting B leaves both B, while setting A again leaves
                            ' VALUE as Alpha.
                            If (Compare.String(.VALUEDB, value) = False) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Description text from the child VALUE column; like TXTID, reading it may create
                ''' the child row.
                ''' </summary>
                Public ReadOnly Property TXTID_DESC() As String
                    Get
                        Return TXTID_Row.VALUE
                    End Get
                End Property

#End Region

            End Class

#End Region

        End Class

#End Region

#Region "Nested type: TXTIDTable"

        ''' <summary>
        ''' Child table named TXTID with eight columns; its rows point at an XDOCST03 row through
        ''' REFPKEY and hold VALUEDB, VALUE and three further text attributes.
        ''' </summary>
        Public Class TXTIDTable
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "Fields"

            ''' <summary>
            ''' PKEY is filled by InitRow and then replaced by TXTID_Row's GUID; REFPKEY carries the
            ''' parent's PKEY and is the column XDOCST03Row indexes.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region "Constructors"

            ''' <summary>
            ''' Parameterless constructor used by Clone; it sets up the same columns without a
            ''' parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TXTID")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Unlike XDOCST03Table, this constructor creates no child tables or relations; the
            ''' link to the parent is declared by XDOCST03Table.
            ''' </summary>
            Public Sub New(ByVal parentTable As XDOCST03Table)
                MyBase.New("TXTID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

#End Region

#Region "Public methods"

            ''' <summary>
            ''' Builds the clone from the parameterless constructor and leaves filling it to
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New TXTIDTable())
            End Function

#End Region

#Region "Protected methods"

            ''' <summary>
            ''' Both constructors share this method, so the column order here is fixed for every
            ''' instance.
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
            End Sub

#End Region

#Region "ModelView Framework"

            ''' <summary>
            ''' Same rule as the parent table: PKEY starts as the row's RowIdentifier, and TXTID_Row
            ''' then replaces it with a GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TXTIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(TXTIDRow)
                End Get
            End Property

            ''' <summary>
            ''' DescriptionTable marks this as the text side paired with the CaptionTable XDOCST03.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DescriptionTable
                End Get
            End Property

#End Region

#Region "Nested type: TXTIDRow"

            ''' <summary>
            ''' Typed row for TXTIDTable; its accessors cast _container to TXTIDTable.
            ''' </summary>
            Public Class TXTIDRow
                Inherits ObroFen.Data.ModelRow


#Region "Constructors"

                Public Sub New(ByVal table As TXTIDTable)
                    MyBase.New(table)
                End Sub

#End Region

#Region "Public properties"

                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TXTIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TXTIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, TXTIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what TXTID_DESC returns; the TXTID setter overwrites it whenever
                ''' VALUEDB changes.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what XDOCST03Row.TXTID reads, and its setter compares against it
                ''' before writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class

#End Region

        End Class

#End Region

    End Class

End Namespace
