' Defines a typed data model for one storage table and the child table linked to it, plus a view
' that exposes columns from both as a single row shape. The storage table builds its columns,
' creates the child table with itself as parent, and relates its PKEY to the child's REFPKEY. Each
' storage row reaches its child row through an index on REFPKEY and creates one on first access if
' none exists. The view maps six storage-table columns and five child-table columns in
' CreateColumns and wraps inner rows in row views through NewRow. The table's CreateView picks the
' view constructor that matches the parent row's runtime type.
Imports System.Linq
Imports Lib04.XmlExtensions
Imports Lib04.Extensions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.XDOC
    Partial Public Class _PAIN_PAINST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Builds the view directly over a storage table with no parent row, which is the form
        ''' CreateView uses when it gets no parent. Every constructor passes the same view name to
        ''' the base, so only the source of the rows differs between them.
        ''' </summary>
        Public Sub New(ByVal mt As _PAIN_PAINST01View._PAIN_PAINST01Table)
            MyBase.New("PAIN_PAINST01", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors cover both the row-view type and the plain-row type,
        ''' for the parent table and for this table itself. CreateView can therefore hand over
        ''' whichever object it received, together with the relation, without converting it first.
        ''' </summary>
        Public Sub New(ByVal parentRow As _PAIN_PAINView._PAIN_PAINRowView, ByVal relation As ModelRelation)
            MyBase.New("PAIN_PAINST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow, ByVal relation As ModelRelation)
            MyBase.New("PAIN_PAINST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As _PAIN_PAINST01View._PAIN_PAINST01RowView, ByVal relation As ModelRelation)
            MyBase.New("PAIN_PAINST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row, ByVal relation As ModelRelation)
            MyBase.New("PAIN_PAINST01", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Fills the view's column list from two tables looked up by name in _tables: the storage
        ''' table and its child. Each view column wraps a source column object, and the order of the
        ''' Add calls is the order in which the view exposes the columns. The storage table's PKEY,
        ''' USERDAT, REFPKEY, REFPKEYMAIN and IDX columns are left out. The child's PKEY, REFPKEY
        ''' and IDX columns are also left out.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' CType throws an InvalidCastException if the entry stored under a key has another
            ' type. The two key strings must therefore match the names the two table classes pass
            ' to their base constructors: "_PAIN_PAINST01" and "_PAIN_LINEFEED".
            Dim innerTable = CType(_tables("_PAIN_PAINST01"), _PAIN_PAINST01Table)
            Dim LINEFEEDTab = CType(_tables("_PAIN_LINEFEED"), _PAIN_LINEFEEDTable)

            __PAIN_PAINST01_TARGETTABLENAMEColumn = New ModelColumn(Of System.String, System.String)("_PAIN_PAINST01_TARGETTABLENAME", innerTable.TARGETTABLENAMEColumn)
            Me.Columns.Add(__PAIN_PAINST01_TARGETTABLENAMEColumn)
            __PAIN_PAINST01_TARGETCOLUMNNAMEColumn = New ModelColumn(Of System.String, System.String)("_PAIN_PAINST01_TARGETCOLUMNNAME", innerTable.TARGETCOLUMNNAMEColumn)
            Me.Columns.Add(__PAIN_PAINST01_TARGETCOLUMNNAMEColumn)
            __PAIN_PAINST01_INSTRUCTIONColumn = New ModelColumn(Of System.String, System.String)("_PAIN_PAINST01_INSTRUCTION", innerTable.INSTRUCTIONColumn)
            Me.Columns.Add(__PAIN_PAINST01_INSTRUCTIONColumn)
            ' TARGETROWIDX is the only Int32 column in the view. Its type arguments must agree
            ' with the Int32 source column and with the Int32 cast in the matching row-view
            ' property.
            __PAIN_PAINST01_TARGETROWIDXColumn = New ModelColumn(Of System.Int32, System.Int32)("_PAIN_PAINST01_TARGETROWIDX", innerTable.TARGETROWIDXColumn)
            Me.Columns.Add(__PAIN_PAINST01_TARGETROWIDXColumn)
            __PAIN_PAINST01_FEGRUIDColumn = New ModelColumn(Of System.String, System.String)("_PAIN_PAINST01_FEGRUID", innerTable.FEGRUIDColumn)
            Me.Columns.Add(__PAIN_PAINST01_FEGRUIDColumn)
            __PAIN_PAINST01_FIELDIDColumn = New ModelColumn(Of System.String, System.String)("_PAIN_PAINST01_FIELDID", innerTable.FIELDIDColumn)
            Me.Columns.Add(__PAIN_PAINST01_FIELDIDColumn)
            ' From this line on, the view columns wrap child-table columns instead of
            ' storage-table columns.
            __PAIN_LINEFEED_VALUEColumn = New ModelColumn(Of System.String, System.String)("_PAIN_LINEFEED_VALUE", LINEFEEDTab.VALUEColumn)
            Me.Columns.Add(__PAIN_LINEFEED_VALUEColumn)
            __PAIN_LINEFEED_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("_PAIN_LINEFEED_VALUEFIC", LINEFEEDTab.VALUEFICColumn)
            Me.Columns.Add(__PAIN_LINEFEED_VALUEFICColumn)
            __PAIN_LINEFEED_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("_PAIN_LINEFEED_VALUEQMODE", LINEFEEDTab.VALUEQMODEColumn)
            Me.Columns.Add(__PAIN_LINEFEED_VALUEQMODEColumn)
            __PAIN_LINEFEED_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("_PAIN_LINEFEED_VALUEINFOCONDPARAM", LINEFEEDTab.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(__PAIN_LINEFEED_VALUEINFOCONDPARAMColumn)
            __PAIN_LINEFEED_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("_PAIN_LINEFEED_VALUEDB", LINEFEEDTab.VALUEDBColumn)
            Me.Columns.Add(__PAIN_LINEFEED_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Each backing field stays Nothing until CreateColumns has run. The read-only properties
        ''' return the fields as they are, and the row view reads them on every get and set.
        ''' </summary>
        Protected __PAIN_PAINST01_TARGETTABLENAMEColumn As ModelColumn(Of System.String, System.String)

        Public ReadOnly Property _PAIN_PAINST01_TARGETTABLENAMEColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return __PAIN_PAINST01_TARGETTABLENAMEColumn
            End Get
        End Property
        Protected __PAIN_PAINST01_TARGETCOLUMNNAMEColumn As ModelColumn(Of System.String, System.String)

        Public ReadOnly Property _PAIN_PAINST01_TARGETCOLUMNNAMEColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return __PAIN_PAINST01_TARGETCOLUMNNAMEColumn
            End Get
        End Property
        Protected __PAIN_PAINST01_INSTRUCTIONColumn As ModelColumn(Of System.String, System.String)

        Public ReadOnly Property _PAIN_PAINST01_INSTRUCTIONColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return __PAIN_PAINST01_INSTRUCTIONColumn
            End Get
        End Property
        Protected __PAIN_PAINST01_TARGETROWIDXColumn As ModelColumn(Of System.Int32, System.Int32)

        Public ReadOnly Property _PAIN_PAINST01_TARGETROWIDXColumn() As ModelColumn(Of System.Int32, System.Int32)
            Get
                Return __PAIN_PAINST01_TARGETROWIDXColumn
            End Get
        End Property
        Protected __PAIN_PAINST01_FEGRUIDColumn As ModelColumn(Of System.String, System.String)

        Public ReadOnly Property _PAIN_PAINST01_FEGRUIDColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return __PAIN_PAINST01_FEGRUIDColumn
            End Get
        End Property
        Protected __PAIN_PAINST01_FIELDIDColumn As ModelColumn(Of System.String, System.String)

        Public ReadOnly Property _PAIN_PAINST01_FIELDIDColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return __PAIN_PAINST01_FIELDIDColumn
            End Get
        End Property
        ''' <summary>
        ''' The five child-table columns are exposed the same way. In the row view, the VALUE and
        ''' VALUEDB columns carry display names that differ from their property names.
        ''' </summary>
        Protected __PAIN_LINEFEED_VALUEColumn As ModelColumn(Of System.String, System.String)

        Public ReadOnly Property _PAIN_LINEFEED_VALUEColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return __PAIN_LINEFEED_VALUEColumn
            End Get
        End Property
        Protected __PAIN_LINEFEED_VALUEFICColumn As ModelColumn(Of System.String, System.String)

        Public ReadOnly Property _PAIN_LINEFEED_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return __PAIN_LINEFEED_VALUEFICColumn
            End Get
        End Property
        Protected __PAIN_LINEFEED_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)

        Public ReadOnly Property _PAIN_LINEFEED_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return __PAIN_LINEFEED_VALUEQMODEColumn
            End Get
        End Property
        Protected __PAIN_LINEFEED_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)

        Public ReadOnly Property _PAIN_LINEFEED_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return __PAIN_LINEFEED_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected __PAIN_LINEFEED_VALUEDBColumn As ModelColumn(Of System.String, System.String)

        Public ReadOnly Property _PAIN_LINEFEED_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return __PAIN_LINEFEED_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner row in the typed row view. The cast throws if the inner row is not a
        ''' _PAIN_PAINST01Row, so child-table rows cannot be passed in here.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New _PAIN_PAINST01RowView(Me, CType(innerRow, _PAIN_PAINST01Table._PAIN_PAINST01Row))
        End Function


        ''' <summary>
        ''' Reports the row-view type. The storage table reports its own inner row type separately
        ''' through its RowType.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(_PAIN_PAINST01View._PAIN_PAINST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Storage table with twelve columns. PKEY is flagged as the key, and child rows point to
        ''' it through REFPKEY.
        ''' </summary>
        Public Class _PAIN_PAINST01Table

            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
            ''' <summary>
            ''' IDX and TARGETROWIDX are the only Int32 columns, and both are built with 0 as a
            ''' second argument. The string columns are built without one.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)
            Public ReadOnly TARGETTABLENAMEColumn As New ModelColumn(Of String)("TARGETTABLENAME")
            Public ReadOnly TARGETCOLUMNNAMEColumn As New ModelColumn(Of String)("TARGETCOLUMNNAME")
            Public ReadOnly INSTRUCTIONColumn As New ModelColumn(Of String)("INSTRUCTION")
            Public ReadOnly TARGETROWIDXColumn As New ModelColumn(Of Int32)("TARGETROWIDX", 0)
            Public ReadOnly FEGRUIDColumn As New ModelColumn(Of String)("FEGRUID")
            Public ReadOnly FIELDIDColumn As New ModelColumn(Of String)("FIELDID")

            ''' <summary>
            ''' Parameterless form used by Clone. It adds the columns but creates neither the child
            ''' table nor the PAINST01_LINEFEED relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("_PAIN_PAINST01")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The order of steps matters. The columns must exist before the relation refers to
            ''' PKEY. CreateChildTables must run before CreateRelation looks up the child's REFPKEY
            ''' column by table name. InitClass runs last, once the structure is in place.
            ''' </summary>
            Public Sub New(ByVal parentTable As _PAIN_PAINView._PAIN_PAINTable)
                MyBase.New("_PAIN_PAINST01", parentTable)
                AddColumns()
                CreateChildTables()
                ' Links this table's PKEY to the child's REFPKEY. _PAIN_LINEFEED_Row uses the same
                ' pairing when it looks up child rows whose REFPKEY equals this row's PKEY.
                Me.CreateRelation("PAINST01_LINEFEED", Me.Columns.Column("PKEY"), Me.Column("_PAIN_LINEFEED", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy is built through the protected constructor, so it starts with the same
            ''' columns before InitClone receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New _PAIN_PAINST01Table())
            End Function

            ''' <summary>
            ''' The order of the Add calls sets the table's column order. The typed row properties
            ''' reach columns through these fields, not by position.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)

                Columns.Add(USERDATZUIDBERColumn)

                Columns.Add(USERDATAENIDBERColumn)

                Columns.Add(REFPKEYColumn)

                Columns.Add(REFPKEYMAINColumn)

                Columns.Add(IDXColumn)

                Columns.Add(TARGETTABLENAMEColumn)

                Columns.Add(TARGETCOLUMNNAMEColumn)

                Columns.Add(INSTRUCTIONColumn)

                Columns.Add(TARGETROWIDXColumn)

                Columns.Add(FEGRUIDColumn)

                Columns.Add(FIELDIDColumn)

            End Sub

            ''' <summary>
            ''' The child table receives Me as its parent table and is not kept in a field. Later
            ''' code finds it by the name _PAIN_LINEFEED, both in the relation set up in the
            ''' constructor and in _PAIN_LINEFEED_Row.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim t_ As _PAIN_LINEFEEDTable
                t_ = New _PAIN_LINEFEEDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor by the parent row's runtime type. No parent row gives a
            ''' view over this table. The four known row types are tested in order, and each gets
            ''' its matching constructor together with the relation. Any other type falls back to
            ''' the base implementation. For example, a _PAIN_PAINRowView parent takes the first
            ''' TypeOf branch and yields a view bound to that row and relation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New _PAIN_PAINST01View(Me)
                End If

                If TypeOf parentRow Is _PAIN_PAINView._PAIN_PAINRowView Then
                    Return New _PAIN_PAINST01View(CType(parentRow, _PAIN_PAINView._PAIN_PAINRowView), parentRelation)
                End If
                If TypeOf parentRow Is _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow Then
                    Return New _PAIN_PAINST01View(CType(parentRow, _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow), parentRelation)
                End If
                If TypeOf parentRow Is _PAIN_PAINST01View._PAIN_PAINST01RowView Then
                    Return New _PAIN_PAINST01View(CType(parentRow, _PAIN_PAINST01View._PAIN_PAINST01RowView), parentRelation)
                End If
                If TypeOf parentRow Is _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row Then
                    Return New _PAIN_PAINST01View(CType(parentRow, _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)

            End Function

            ''' <summary>
            ''' Stores each fresh row's RowIdentifier in the primary-key column, so the row has a
            ''' key before it is added. Callers can still overwrite that key afterwards, as
            ''' _PAIN_LINEFEED_Row does for child rows.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            ''' <summary>
            ''' Creates the typed row and passes it through InitRow. A row built directly with New
            ''' skips that key assignment.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New _PAIN_PAINST01Row(Me))

            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(_PAIN_PAINST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as a storage table. The child table reports uvppChildTable instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.uvppStorageTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Every property casts _container to the storage table and reads or writes
            ''' through that table's column field, so the cast throws if the row's container is of
            ''' another type.
            ''' </summary>
            Public Class _PAIN_PAINST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As _PAIN_PAINST01Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Child rows store this value in REFPKEY. Changing PKEY after a child row exists
                ''' leaves that child unmatched by the lookup in _PAIN_LINEFEED_Row, and the next
                ''' access there then creates a second child row.
                ''' </summary>
                Public Property PKEY() As System.String
                    Get
                        Return [Get](CType(_container, _PAIN_PAINST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(_container, _PAIN_PAINST01Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER() As System.String
                    Get
                        Return [Get](CType(Me._container, _PAIN_PAINST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        [Set](CType(Me._container, _PAIN_PAINST01Table).USERDATZUIDBERColumn, Value)
                    End Set
                End Property

                Public Property USERDATAENIDBER() As System.String
                    Get
                        Return [Get](CType(Me._container, _PAIN_PAINST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        [Set](CType(Me._container, _PAIN_PAINST01Table).USERDATAENIDBERColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As System.String
                    Get
                        Return [Get](CType(Me._container, _PAIN_PAINST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        [Set](CType(Me._container, _PAIN_PAINST01Table).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As System.String
                    Get
                        Return [Get](CType(Me._container, _PAIN_PAINST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        [Set](CType(Me._container, _PAIN_PAINST01Table).REFPKEYMAINColumn, Value)
                    End Set
                End Property

                Public Property IDX() As System.Int32
                    Get
                        Return [Get](CType(Me._container, _PAIN_PAINST01Table).IDXColumn)
                    End Get
                    Set(ByVal Value As System.Int32)
                        [Set](CType(Me._container, _PAIN_PAINST01Table).IDXColumn, Value)
                    End Set
                End Property

                Public Property TARGETTABLENAME() As System.String
                    Get
                        Return [Get](CType(Me._container, _PAIN_PAINST01Table).TARGETTABLENAMEColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        [Set](CType(Me._container, _PAIN_PAINST01Table).TARGETTABLENAMEColumn, Value)
                    End Set
                End Property

                Public Property TARGETCOLUMNNAME() As System.String
                    Get
                        Return [Get](CType(Me._container, _PAIN_PAINST01Table).TARGETCOLUMNNAMEColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        [Set](CType(Me._container, _PAIN_PAINST01Table).TARGETCOLUMNNAMEColumn, Value)
                    End Set
                End Property

                Public Property INSTRUCTION() As System.String
                    Get
                        Return [Get](CType(Me._container, _PAIN_PAINST01Table).INSTRUCTIONColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        [Set](CType(Me._container, _PAIN_PAINST01Table).INSTRUCTIONColumn, Value)
                    End Set
                End Property

                Public Property TARGETROWIDX() As System.Int32
                    Get
                        Return [Get](CType(Me._container, _PAIN_PAINST01Table).TARGETROWIDXColumn)
                    End Get
                    Set(ByVal Value As System.Int32)
                        [Set](CType(Me._container, _PAIN_PAINST01Table).TARGETROWIDXColumn, Value)
                    End Set
                End Property

                Public Property FEGRUID() As System.String
                    Get
                        Return [Get](CType(Me._container, _PAIN_PAINST01Table).FEGRUIDColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        [Set](CType(Me._container, _PAIN_PAINST01Table).FEGRUIDColumn, Value)
                    End Set
                End Property

                Public Property FIELDID() As System.String
                    Get
                        Return [Get](CType(Me._container, _PAIN_PAINST01Table).FIELDIDColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        [Set](CType(Me._container, _PAIN_PAINST01Table).FIELDIDColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child row whose REFPKEY equals this row's PKEY, found through the
                ''' child table's REFPKEY index. When there is none, it creates one, gives it a new
                ''' GUID key, links it by REFPKEY and adds it to the child table, so even reading
                ''' this property can add a row. When several rows match, the first in the returned
                ''' collection is used.
                ''' </summary>
                Public ReadOnly Property _PAIN_LINEFEED_Row As _PAIN_LINEFEEDTable._PAIN_LINEFEEDRow
                    Get
                        ' GetSafeChildTableProperties returns the child table by name, and the
                        ' cast requires the result to be a _PAIN_LINEFEEDTable.
                        Dim ltab As _PAIN_LINEFEEDTable = CType(GetSafeChildTableProperties("_PAIN_LINEFEED"), _PAIN_LINEFEEDTable)
                        ' The index is built on REFPKEY alone. Rows(Me.PKEY) yields the child rows
                        ' whose REFPKEY holds this row's key, and it can be empty.
                        Dim linkedRows As ObroFen.Data.Collections.ModelRowCollection = ltab.IndexContainer.GetIndex(New ModelColumn() _
                          {ltab.REFPKEYColumn}) _
                          .Rows(Me.PKEY)
                        If linkedRows.Count = 0 Then
                            Dim lrow As _PAIN_LINEFEEDTable._PAIN_LINEFEEDRow = CType(ltab.NewRow(), _PAIN_LINEFEEDTable._PAIN_LINEFEEDRow)
                            ' NewRow has already run InitRow, which put the row identifier into
                            ' the primary-key column. PKEY is now set to a fresh GUID in the "N"
                            ' format, 32 hex digits without hyphens, before the row is added.
                            lrow.PKEY = System.Guid.NewGuid.ToString("N")
                            lrow.REFPKEY = Me.PKEY
                            ltab.AddRow(lrow)
                            Return lrow
                        End If

                        Return CType(linkedRows(0), _PAIN_LINEFEEDTable._PAIN_LINEFEEDRow)

                    End Get
                End Property

                ''' <summary>
                ''' Reads the child row's VALUEDB. A write goes to both VALUEDB and VALUE, so
                ''' _PAIN_LINEFEED_DESC returns the written value afterwards. Reading or writing
                ''' first creates the child row if none exists.
                ''' </summary>
                Public Property _PAIN_LINEFEED As System.String
                    Get
                        Return Me._PAIN_LINEFEED_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        With Me._PAIN_LINEFEED_Row
                            ' Compare.String decides whether the new value counts as a change. If
                            ' it counts as equal, both assignments are skipped and VALUE keeps
                            ' whatever was last written to it directly.
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child row's VALUE. This can differ from VALUEDB after VALUE has been
                ''' written on the child row or through the view column.
                ''' </summary>
                Public ReadOnly Property _PAIN_LINEFEED_DESC As System.String
                    Get
                        Return Me._PAIN_LINEFEED_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table whose rows point to a storage row through REFPKEY. It creates no child
        ''' tables or relations of its own.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812")>
        Public Class _PAIN_LINEFEEDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            ''' <summary>
            ''' The parent row's _PAIN_LINEFEED setter writes both VALUEDB and VALUE together. The
            ''' other VALUE columns are written through their own properties or view columns.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Used by Clone. Like the storage table's parameterless constructor, it adds the
            ''' columns without any parent table.
            ''' </summary>
            <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")>
            Protected Sub New()
                MyBase.New("_PAIN_LINEFEED")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Takes the storage table as its parent. Unlike that table's constructor, it builds no
            ''' child tables or relations, so only InitClass follows AddColumns.
            ''' </summary>
            Public Sub New(ByVal parentTable As _PAIN_PAINST01View._PAIN_PAINST01Table)
                MyBase.New("_PAIN_LINEFEED", parentTable)

                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New _PAIN_LINEFEEDTable())
            End Function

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

            ''' <summary>
            ''' Same key rule as the storage table: each new child row gets its RowIdentifier as its
            ''' primary key. _PAIN_LINEFEED_Row then replaces that key with a GUID when it creates a
            ''' child row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New _PAIN_LINEFEEDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(_PAIN_LINEFEEDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as a child table, which fits its creation under the storage table in
            ''' CreateChildTables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.uvppChildTable
                End Get
            End Property

            ''' <summary>
            ''' Typed child row. Its properties cast _container to _PAIN_LINEFEEDTable and go
            ''' through that table's column fields.
            ''' </summary>
            <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812")>
            Public Class _PAIN_LINEFEEDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As _PAIN_LINEFEEDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As System.String
                    Get
                        Return [Get](CType(Me._container, _PAIN_LINEFEEDTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        [Set](CType(Me._container, _PAIN_LINEFEEDTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As System.String
                    Get
                        Return [Get](CType(Me._container, _PAIN_LINEFEEDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        [Set](CType(Me._container, _PAIN_LINEFEEDTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX() As System.Int32
                    Get
                        Return [Get](CType(Me._container, _PAIN_LINEFEEDTable).IDXColumn)
                    End Get
                    Set(ByVal Value As System.Int32)
                        [Set](CType(Me._container, _PAIN_LINEFEEDTable).IDXColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' _PAIN_LINEFEED_DESC returns this value. Writing it here leaves VALUEDB
                ''' unchanged.
                ''' </summary>
                Public Property VALUE() As System.String
                    Get
                        Return [Get](CType(Me._container, _PAIN_LINEFEEDTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As System.String)
                        [Set](CType(Me._container, _PAIN_LINEFEEDTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As System.String
                    Get
                        Return [Get](CType(Me._container, _PAIN_LINEFEEDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        [Set](CType(Me._container, _PAIN_LINEFEEDTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As System.String
                    Get
                        Return [Get](CType(Me._container, _PAIN_LINEFEEDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        [Set](CType(Me._container, _PAIN_LINEFEEDTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As System.String
                    Get
                        Return [Get](CType(Me._container, _PAIN_LINEFEEDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        [Set](CType(Me._container, _PAIN_LINEFEEDTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The parent row's _PAIN_LINEFEED property reads this value. Writing it directly
                ''' here leaves VALUE as it was, whereas that property's setter copies the same
                ''' value into both columns.
                ''' </summary>
                Public Property VALUEDB() As System.String
                    Get
                        Return [Get](CType(Me._container, _PAIN_LINEFEEDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        [Set](CType(Me._container, _PAIN_LINEFEEDTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class _PAIN_PAINST01RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each row-view property casts _container to this view, takes the view column and
            ''' casts it to ModelColumn(Of T), so ModelColumn(Of T, T) must derive from
            ''' ModelColumn(Of T). DisplayName sets the name under which component-model consumers
            ''' present the property.
            ''' </summary>
            <System.ComponentModel.DisplayName("TARGETTABLENAME")>
            Public Property _PAIN_PAINST01_TARGETTABLENAME() As System.String
                Get
                    Return [Get](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_TARGETTABLENAMEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal Value As System.String)
                    [Set](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_TARGETTABLENAMEColumn, ModelColumn(Of System.String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TARGETCOLUMNNAME")>
            Public Property _PAIN_PAINST01_TARGETCOLUMNNAME() As System.String
                Get
                    Return [Get](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_TARGETCOLUMNNAMEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal Value As System.String)
                    [Set](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_TARGETCOLUMNNAMEColumn, ModelColumn(Of System.String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("INSTRUCTION")>
            Public Property _PAIN_PAINST01_INSTRUCTION() As System.String
                Get
                    Return [Get](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_INSTRUCTIONColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal Value As System.String)
                    [Set](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_INSTRUCTIONColumn, ModelColumn(Of System.String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' The Int32 cast must match the Int32 type arguments used in CreateColumns, otherwise
            ''' it fails at run time.
            ''' </summary>
            <System.ComponentModel.DisplayName("TARGETROWIDX")>
            Public Property _PAIN_PAINST01_TARGETROWIDX() As System.Int32
                Get
                    Return [Get](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_TARGETROWIDXColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal Value As System.Int32)
                    [Set](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_TARGETROWIDXColumn, ModelColumn(Of System.Int32)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FEGRUID")>
            Public Property _PAIN_PAINST01_FEGRUID() As System.String
                Get
                    Return [Get](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_FEGRUIDColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal Value As System.String)
                    [Set](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_FEGRUIDColumn, ModelColumn(Of System.String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FIELDID")>
            Public Property _PAIN_PAINST01_FIELDID() As System.String
                Get
                    Return [Get](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_FIELDIDColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal Value As System.String)
                    [Set](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_FIELDIDColumn, ModelColumn(Of System.String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' The display name is _PAIN_LINEFEED_DESC, which is the name of the storage row
            ''' property that returns VALUE. The property itself is named after VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("_PAIN_LINEFEED_DESC")>
            Public Property _PAIN_LINEFEED_VALUE() As System.String
                Get
                    Return [Get](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal Value As System.String)
                    [Set](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEColumn, ModelColumn(Of System.String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("_PAIN_LINEFEED_VALUEFIC")>
            Public Property _PAIN_LINEFEED_VALUEFIC() As System.String
                Get
                    Return [Get](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEFICColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal Value As System.String)
                    [Set](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEFICColumn, ModelColumn(Of System.String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("_PAIN_LINEFEED_VALUEQMODE")>
            Public Property _PAIN_LINEFEED_VALUEQMODE() As System.String
                Get
                    Return [Get](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEQMODEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal Value As System.String)
                    [Set](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEQMODEColumn, ModelColumn(Of System.String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("_PAIN_LINEFEED_VALUEINFOCONDPARAM")>
            Public Property _PAIN_LINEFEED_VALUEINFOCONDPARAM() As System.String
                Get
                    Return [Get](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal Value As System.String)
                    [Set](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' The display name is _PAIN_LINEFEED, the storage row property that reads VALUEDB.
            ''' This setter writes only the VALUEDB view column, whereas that storage row property's
            ''' setter also copies the value into VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("_PAIN_LINEFEED")>
            Public Property _PAIN_LINEFEED_VALUEDB() As System.String
                Get
                    Return [Get](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEDBColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal Value As System.String)
                    [Set](CType(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEDBColumn, ModelColumn(Of System.String)), Value)
                End Set
            End Property

        End Class

    End Class

End Namespace
