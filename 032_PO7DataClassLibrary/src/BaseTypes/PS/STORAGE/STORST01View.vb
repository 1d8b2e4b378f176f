' Models the STORST01 record as a parent table with three child tables, ID, PROTOCOL and
' DEFAULTLOGINUSER, and adds a flat view that shows parent and child columns side by side. Each
' child row points back to its parent by storing the parent's PKEY in its own REFPKEY column.
' STORST01Table's public constructor builds its columns, then the three child tables, then one
' relation per child. CreateView picks a STORST01View constructor from the runtime type of the
' parent row. STORST01View.CreateColumns looks up the four tables by name and wraps their columns
' under table-prefixed names, and NewRow wraps each underlying STORST01Row in a STORST01RowView.
' The typed child accessors on STORST01Row create a missing child row, so even reading ID,
' PROTOCOL or DEFAULTLOGINUSER can add a row.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Common

Namespace BaseTypes.PS.STORAGE

    Partial Public Class STORST01View

        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' One field per flattened view column, twenty-five in all. Each holds Nothing until
        ''' CreateColumns assigns it, so the read-only properties below return Nothing if read
        ''' before that method has run. The first seven wrap STORST01Table columns; the rest wrap
        ''' child-table columns under the prefixes ID_, PROTOCOL_ and DEFAULTLOGINUSER_.
        ''' </summary>
        Protected _STORST01_SERVERColumn As ModelColumn(Of String, String)
        Protected _STORST01_DRIVEColumn As ModelColumn(Of String, String)
        Protected _STORST01_PATHColumn As ModelColumn(Of String, String)
        Protected _STORST01_NEWFOLDERTYPEIDColumn As ModelColumn(Of String, String)
        Protected _STORST01_NEWDOCUMENTTYPEIDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' These two Short-typed fields mirror the Short columns VENDORTYPE and
        ''' APPENDCONTENTSTREAMSUPPORT of STORST01Table; every other flattened column is a String.
        ''' </summary>
        Protected _STORST01_VENDORTYPEColumn As ModelColumn(Of Short, Short)
        Protected _STORST01_APPENDCONTENTSTREAMSUPPORTColumn As ModelColumn(Of Short, Short)
        ''' <summary>
        ''' The five ID_ columns are the value columns of IDTable. The child's PKEY, REFPKEY and IDX
        ''' columns are not flattened, and neither are the parent's PKEY, REFPKEY, REFPKEYMAIN, IDX
        ''' and the two USERDAT columns. The PROTOCOL_ and DEFAULTLOGINUSER_ groups follow the same
        ''' rule.
        ''' </summary>
        Protected _ID_VALUEColumn As ModelColumn(Of String, String)
        Protected _ID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _PROTOCOL_VALUEColumn As ModelColumn(Of String, String)
        Protected _PROTOCOL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PROTOCOL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PROTOCOL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PROTOCOL_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Only the PROTOCOL group carries VALUE1 to VALUE3. PROTOCOLTable tags these columns with
        ''' the ColFunction values READ, WRITE and EXECUTE, and the typed row's PROTOCOL setter
        ''' clears them.
        ''' </summary>
        Protected _PROTOCOL_VALUE1Column As ModelColumn(Of String, String)
        Protected _PROTOCOL_VALUE2Column As ModelColumn(Of String, String)
        Protected _PROTOCOL_VALUE3Column As ModelColumn(Of String, String)
        Protected _DEFAULTLOGINUSER_VALUEColumn As ModelColumn(Of String, String)
        Protected _DEFAULTLOGINUSER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DEFAULTLOGINUSER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DEFAULTLOGINUSER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DEFAULTLOGINUSER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds the view over a STORST01Table with no parent row; CreateView uses this form when
        ''' parentRow is Nothing. Every constructor passes the same view name, STOR_STORST01, so the
        ''' name does not show which form built the view.
        ''' </summary>
        Public Sub New(mt As STORST01Table)
            MyBase.New("STOR_STORST01", mt)
        End Sub

        ''' <summary>
        ''' Builds the view for a parent row and the relation that links it. The four row-based
        ''' overloads differ only in the static type of the row, so CreateView can pass each
        ''' recognised row type after a DirectCast to that type.
        ''' </summary>
        Public Sub New(parentRow As STORView.STORRowView, relation As ModelRelation)
            MyBase.New("STOR_STORST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes a plain STORRow of the parent STOR table; the overload above takes that table's
        ''' row view instead.
        ''' </summary>
        Public Sub New(parentRow As STORView.STORTable.STORRow, relation As ModelRelation)
            MyBase.New("STOR_STORST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes a row view of this same view type, so a STORST01View can be built beneath an
        ''' existing STORST01RowView.
        ''' </summary>
        Public Sub New(parentRow As STORST01RowView, relation As ModelRelation)
            MyBase.New("STOR_STORST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes a raw STORST01Row, the row type STORST01Table.NewRow produces.
        ''' </summary>
        Public Sub New(parentRow As STORST01Table.STORST01Row, relation As ModelRelation)
            MyBase.New("STOR_STORST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Fetches the four tables from _tables by name, then wraps selected columns of each in a
        ''' new view column. Each view column is named with the table name, an underscore and the
        ''' source column name; for example, table ID and column VALUEDB give ID_VALUEDB. DirectCast
        ''' throws InvalidCastException if an entry has another table type. If an entry is Nothing,
        ''' DirectCast passes it through and the first column access on that table throws
        ''' NullReferenceException.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' These keys are the same strings the four table classes pass to MyBase.New. Keep the
            ' two in step when a table is renamed.
            Dim t_base_STORST01 As STORST01Table = DirectCast(_tables.Value("STORST01"), STORST01Table)
            Dim t_base_ID As IDTable = DirectCast(_tables.Value("ID"), IDTable)
            Dim t_base_PROTOCOL As PROTOCOLTable = DirectCast(_tables.Value("PROTOCOL"), PROTOCOLTable)
            Dim t_base_DEFAULTLOGINUSER As DEFAULTLOGINUSERTable = DirectCast(_tables.Value("DEFAULTLOGINUSER"), DEFAULTLOGINUSERTable)

            ' Each view column is kept twice: in its own field, which the typed properties read,
            ' and in Columns, which the base view uses. Assigning the field without the Add, or
            ' adding without assigning, leaves the two out of step.
            _STORST01_SERVERColumn = New ModelColumn(Of String, String)("STORST01_SERVER", t_base_STORST01.SERVERColumn)
            Columns.Add(_STORST01_SERVERColumn)

            _STORST01_DRIVEColumn = New ModelColumn(Of String, String)("STORST01_DRIVE", t_base_STORST01.DRIVEColumn)
            Columns.Add(_STORST01_DRIVEColumn)

            _STORST01_PATHColumn = New ModelColumn(Of String, String)("STORST01_PATH", t_base_STORST01.PATHColumn)
            Columns.Add(_STORST01_PATHColumn)

            _STORST01_NEWFOLDERTYPEIDColumn = New ModelColumn(Of String, String)("STORST01_NEWFOLDERTYPEID", t_base_STORST01.NEWFOLDERTYPEIDColumn)
            Columns.Add(_STORST01_NEWFOLDERTYPEIDColumn)

            _STORST01_NEWDOCUMENTTYPEIDColumn = New ModelColumn(Of String, String)("STORST01_NEWDOCUMENTTYPEID", t_base_STORST01.NEWDOCUMENTTYPEIDColumn)
            Columns.Add(_STORST01_NEWDOCUMENTTYPEIDColumn)

            ' VENDORTYPE is Short on both type parameters, matching the Short column declared in
            ' STORST01Table. Changing the source column type also means changing this declaration,
            ' the field and the properties that return it.
            _STORST01_VENDORTYPEColumn = New ModelColumn(Of Short, Short)("STORST01_VENDORTYPE", t_base_STORST01.VENDORTYPEColumn)
            Columns.Add(_STORST01_VENDORTYPEColumn)

            _STORST01_APPENDCONTENTSTREAMSUPPORTColumn = New ModelColumn(Of Short, Short)("STORST01_APPENDCONTENTSTREAMSUPPORT", t_base_STORST01.APPENDCONTENTSTREAMSUPPORTColumn)
            Columns.Add(_STORST01_APPENDCONTENTSTREAMSUPPORTColumn)

            ' From here on the columns come from the child tables. The typed row accessors treat
            ' each child table as holding one row per parent and read only the first match. The ID
            ' group takes its five value columns in the order IDTable declares them.
            _ID_VALUEColumn = New ModelColumn(Of String, String)("ID_VALUE", t_base_ID.VALUEColumn)
            Columns.Add(_ID_VALUEColumn)

            _ID_VALUEFICColumn = New ModelColumn(Of String, String)("ID_VALUEFIC", t_base_ID.VALUEFICColumn)
            Columns.Add(_ID_VALUEFICColumn)

            _ID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ID_VALUEQMODE", t_base_ID.VALUEQMODEColumn)
            Columns.Add(_ID_VALUEQMODEColumn)

            _ID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ID_VALUEINFOCONDPARAM", t_base_ID.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ID_VALUEINFOCONDPARAMColumn)

            ' ID_VALUEDB carries the stored value that STORST01Row.ID reads and writes. ID_VALUE
            ' above carries the text that ID_DESC returns. The row view shows the two as ID and
            ' ID_DESC.
            _ID_VALUEDBColumn = New ModelColumn(Of String, String)("ID_VALUEDB", t_base_ID.VALUEDBColumn)
            Columns.Add(_ID_VALUEDBColumn)

            ' The PROTOCOL group has eight columns: the five value columns shared with the other
            ' children, plus VALUE1 to VALUE3.
            _PROTOCOL_VALUEColumn = New ModelColumn(Of String, String)("PROTOCOL_VALUE", t_base_PROTOCOL.VALUEColumn)
            Columns.Add(_PROTOCOL_VALUEColumn)

            _PROTOCOL_VALUEFICColumn = New ModelColumn(Of String, String)("PROTOCOL_VALUEFIC", t_base_PROTOCOL.VALUEFICColumn)
            Columns.Add(_PROTOCOL_VALUEFICColumn)

            _PROTOCOL_VALUEQMODEColumn = New ModelColumn(Of String, String)("PROTOCOL_VALUEQMODE", t_base_PROTOCOL.VALUEQMODEColumn)
            Columns.Add(_PROTOCOL_VALUEQMODEColumn)

            _PROTOCOL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PROTOCOL_VALUEINFOCONDPARAM", t_base_PROTOCOL.VALUEINFOCONDPARAMColumn)
            Columns.Add(_PROTOCOL_VALUEINFOCONDPARAMColumn)

            _PROTOCOL_VALUEDBColumn = New ModelColumn(Of String, String)("PROTOCOL_VALUEDB", t_base_PROTOCOL.VALUEDBColumn)
            Columns.Add(_PROTOCOL_VALUEDBColumn)

            ' VALUE1, VALUE2 and VALUE3 are the columns PROTOCOLTable marks with ColFunction READ,
            ' WRITE and EXECUTE. They keep the same numbering here.
            _PROTOCOL_VALUE1Column = New ModelColumn(Of String, String)("PROTOCOL_VALUE1", t_base_PROTOCOL.VALUE1Column)
            Columns.Add(_PROTOCOL_VALUE1Column)

            _PROTOCOL_VALUE2Column = New ModelColumn(Of String, String)("PROTOCOL_VALUE2", t_base_PROTOCOL.VALUE2Column)
            Columns.Add(_PROTOCOL_VALUE2Column)

            _PROTOCOL_VALUE3Column = New ModelColumn(Of String, String)("PROTOCOL_VALUE3", t_base_PROTOCOL.VALUE3Column)
            Columns.Add(_PROTOCOL_VALUE3Column)

            ' DEFAULTLOGINUSER follows the ID pattern with five value columns and no extras. It is
            ' added last, so its columns come after all the others in Columns.
            _DEFAULTLOGINUSER_VALUEColumn = New ModelColumn(Of String, String)("DEFAULTLOGINUSER_VALUE", t_base_DEFAULTLOGINUSER.VALUEColumn)
            Columns.Add(_DEFAULTLOGINUSER_VALUEColumn)

            _DEFAULTLOGINUSER_VALUEFICColumn = New ModelColumn(Of String, String)("DEFAULTLOGINUSER_VALUEFIC", t_base_DEFAULTLOGINUSER.VALUEFICColumn)
            Columns.Add(_DEFAULTLOGINUSER_VALUEFICColumn)

            _DEFAULTLOGINUSER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DEFAULTLOGINUSER_VALUEQMODE", t_base_DEFAULTLOGINUSER.VALUEQMODEColumn)
            Columns.Add(_DEFAULTLOGINUSER_VALUEQMODEColumn)

            _DEFAULTLOGINUSER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DEFAULTLOGINUSER_VALUEINFOCONDPARAM", t_base_DEFAULTLOGINUSER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_DEFAULTLOGINUSER_VALUEINFOCONDPARAMColumn)

            _DEFAULTLOGINUSER_VALUEDBColumn = New ModelColumn(Of String, String)("DEFAULTLOGINUSER_VALUEDB", t_base_DEFAULTLOGINUSER.VALUEDBColumn)
            Columns.Add(_DEFAULTLOGINUSER_VALUEDBColumn)

        End Sub

#Region "columns"
        ''' <summary>
        ''' Each property returns the field that CreateColumns filled. Before that method runs it
        ''' returns Nothing; afterwards it returns the view's own wrapper column, not the source
        ''' table's column.
        ''' </summary>
        Public ReadOnly Property STORST01_SERVERColumn() As ModelColumn(Of String, String)
            Get
                Return _STORST01_SERVERColumn
            End Get
        End Property
        Public ReadOnly Property STORST01_DRIVEColumn() As ModelColumn(Of String, String)
            Get
                Return _STORST01_DRIVEColumn
            End Get
        End Property
        Public ReadOnly Property STORST01_PATHColumn() As ModelColumn(Of String, String)
            Get
                Return _STORST01_PATHColumn
            End Get
        End Property
        Public ReadOnly Property STORST01_NEWFOLDERTYPEIDColumn() As ModelColumn(Of String, String)
            Get
                Return _STORST01_NEWFOLDERTYPEIDColumn
            End Get
        End Property
        Public ReadOnly Property STORST01_NEWDOCUMENTTYPEIDColumn() As ModelColumn(Of String, String)
            Get
                Return _STORST01_NEWDOCUMENTTYPEIDColumn
            End Get
        End Property
        ''' <summary>
        ''' Typed as Short like its field. STORST01RowView.STORST01_VENDORTYPE reads and writes
        ''' through this column.
        ''' </summary>
        Public ReadOnly Property STORST01_VENDORTYPEColumn() As ModelColumn(Of Short, Short)
            Get
                Return _STORST01_VENDORTYPEColumn
            End Get
        End Property
        Public ReadOnly Property STORST01_APPENDCONTENTSTREAMSUPPORTColumn() As ModelColumn(Of Short, Short)
            Get
                Return _STORST01_APPENDCONTENTSTREAMSUPPORTColumn
            End Get
        End Property
        Public ReadOnly Property ID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _ID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ID_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property ID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' The DisplayName ID on the row view belongs to this column, not to ID_VALUEColumn.
        ''' </summary>
        Public ReadOnly Property ID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ID_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property PROTOCOL_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _PROTOCOL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property PROTOCOL_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _PROTOCOL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property PROTOCOL_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _PROTOCOL_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property PROTOCOL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _PROTOCOL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property PROTOCOL_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _PROTOCOL_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The three numbered PROTOCOL columns have no counterpart in the ID or DEFAULTLOGINUSER
        ''' groups.
        ''' </summary>
        Public ReadOnly Property PROTOCOL_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _PROTOCOL_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property PROTOCOL_VALUE2Column() As ModelColumn(Of String, String)
            Get
                Return _PROTOCOL_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property PROTOCOL_VALUE3Column() As ModelColumn(Of String, String)
            Get
                Return _PROTOCOL_VALUE3Column
            End Get
        End Property
        Public ReadOnly Property DEFAULTLOGINUSER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _DEFAULTLOGINUSER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property DEFAULTLOGINUSER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _DEFAULTLOGINUSER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property DEFAULTLOGINUSER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _DEFAULTLOGINUSER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property DEFAULTLOGINUSER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _DEFAULTLOGINUSER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Last of the flattened columns, matching the order in which CreateColumns adds them.
        ''' </summary>
        Public ReadOnly Property DEFAULTLOGINUSER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _DEFAULTLOGINUSER_VALUEDBColumn
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Wraps each inner row handed in by the base class in a STORST01RowView bound to this
        ''' view. The DirectCast requires the inner row to be a STORST01Table.STORST01Row and throws
        ''' InvalidCastException for any other row type, such as an IDRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New STORST01RowView(Me, DirectCast(innerRow, STORST01Table.STORST01Row))
        End Function

        ''' <summary>
        ''' Reports STORST01RowView, the type NewRow creates, so the two must change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(STORST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table model for STORST01 rows. It owns the three child tables, links each by PKEY to the
        ''' child's REFPKEY, and creates both typed STORST01Row objects and STORST01View instances.
        ''' </summary>
        Public Class STORST01Table

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey. InitRow fills it from the row identifier
            ''' when NewRow makes a row, so a new row has a key without the caller setting one.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
            ''' <summary>
            ''' REFPKEY and REFPKEYMAIN are plain String columns, and no relation is created for
            ''' them here. The relations in the public constructor use the REFPKEY columns of the
            ''' child tables instead.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
            ''' <summary>
            ''' IDX is the only Integer column of this table; each child table declares an IDX
            ''' column of its own.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly SERVERColumn As New ModelColumn(Of String)("SERVER")
            Public ReadOnly DRIVEColumn As New ModelColumn(Of String)("DRIVE")
            Public ReadOnly PATHColumn As New ModelColumn(Of String)("PATH")
            Public ReadOnly NEWFOLDERTYPEIDColumn As New ModelColumn(Of String)("NEWFOLDERTYPEID")
            Public ReadOnly NEWDOCUMENTTYPEIDColumn As New ModelColumn(Of String)("NEWDOCUMENTTYPEID")
            ''' <summary>
            ''' VENDORTYPE and APPENDCONTENTSTREAMSUPPORT are the two Short columns. Their typed
            ''' accessors on STORST01Row and STORST01RowView take and return Short, so they hold
            ''' values from -32768 to 32767.
            ''' </summary>
            Public ReadOnly VENDORTYPEColumn As New ModelColumn(Of Short)("VENDORTYPE")
            Public ReadOnly APPENDCONTENTSTREAMSUPPORTColumn As New ModelColumn(Of Short)("APPENDCONTENTSTREAMSUPPORT")

            ''' <summary>
            ''' Parameterless form used by Clone. It adds the thirteen own columns and runs
            ''' InitClass, but creates no child tables and no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("STORST01")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table beneath a STOR parent table in a fixed order: own columns, then
            ''' child tables, then the three relations, then InitClass.
            ''' </summary>
            Public Sub New(parentTable As STORView.STORTable)

                MyBase.New("STORST01", parentTable)
                AddColumns()
                ' The child tables must exist before the relations are built. Each CreateRelation
                ' call finds its child column through Me.Column by child table name, for example
                ' ID and REFPKEY.
                CreateChildTables()
                ' Each relation joins this table's PKEY to a child's REFPKEY. The typed row
                ' accessors use the same pairing: they find children by REFPKEY and give each new
                ' child REFPKEY equal to the parent's PKEY. Columns.Column finds PKEY by its
                ' string name, so renaming that column also means changing these three lines.
                CreateRelation("STORST01_ID", Columns.Column("PKEY"), Me.Column("ID", "REFPKEY"), True)
                CreateRelation("STORST01_PROTOCOL", Columns.Column("PKEY"), Me.Column("PROTOCOL", "REFPKEY"), True)
                CreateRelation("STORST01_DEFAULTLOGINUSER", Columns.Column("PKEY"), Me.Column("DEFAULTLOGINUSER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Hands InitClone a fresh instance built by the protected constructor, so the clone's
            ''' columns come from AddColumns.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New STORST01Table)
            End Function

            ''' <summary>
            ''' Registers the declared column fields in declaration order. A field declared above
            ''' but not added here would be missing from Columns, and the PKEY lookup in the public
            ''' constructor depends on PKEYColumn being added here.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(SERVERColumn)
                Columns.Add(DRIVEColumn)
                Columns.Add(PATHColumn)
                Columns.Add(NEWFOLDERTYPEIDColumn)
                Columns.Add(NEWDOCUMENTTYPEIDColumn)
                Columns.Add(VENDORTYPEColumn)
                Columns.Add(APPENDCONTENTSTREAMSUPPORTColumn)

            End Sub

            ''' <summary>
            ''' Creates one IDTable, one PROTOCOLTable and one DEFAULTLOGINUSERTable, each with this
            ''' table as parent. The locals are never read again, so the children are reached later
            ''' by name: through Me.Column in the constructor and through the child-table lookup in
            ''' the row accessors. A derived table can override this method, but the constructor
            ''' still builds relations to ID, PROTOCOL and DEFAULTLOGINUSER.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim childTable As IDTable
                childTable = New IDTable(Me)
                Dim childTable1 As PROTOCOLTable
                childTable1 = New PROTOCOLTable(Me)
                Dim childTable2 As DEFAULTLOGINUSERTable
                childTable2 = New DEFAULTLOGINUSERTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the STORST01View constructor from the runtime type of parentRow. Nothing
            ''' gives a view with no parent row, each of the four recognised row types goes to its
            ''' matching overload, and any other type falls through to the base implementation. The
            ''' checks run in order, so a STORST01RowView parent is handled by the third branch, and
            ''' a type that matches more than one branch takes the first.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New STORST01View(Me)
                ElseIf TypeOf parentRow Is STORView.STORRowView Then
                    Return New STORST01View(DirectCast(parentRow, STORView.STORRowView), parentRelation)
                ElseIf TypeOf parentRow Is STORView.STORTable.STORRow Then
                    Return New STORST01View(DirectCast(parentRow, STORView.STORTable.STORRow), parentRelation)
                ElseIf TypeOf parentRow Is STORST01RowView Then
                    Return New STORST01View(DirectCast(parentRow, STORST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is STORST01Table.STORST01Row Then
                    Return New STORST01View(DirectCast(parentRow, STORST01Table.STORST01Row), parentRelation)
                Else
                    ' Row types not listed above, such as a child IDRow, are left to the base
                    ' ModelTable behaviour.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Sets the primary key column to the row's RowIdentifier and returns the same row
            ''' object. No row is added to the table here.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Creates the typed row and keys it through InitRow, but does not add it to the table.
            ''' The child accessors on STORST01Row add their new rows separately with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New STORST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(STORST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports STOR for this parent table; the three child tables report Dataset instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.STOR
                End Get
            End Property

            ''' <summary>
            ''' Typed row of STORST01Table. Plain properties map one-to-one to its columns through
            ''' the container table. The ID, PROTOCOL and DEFAULTLOGINUSER members reach the child
            ''' tables with a lookup keyed on this row's PKEY that creates the child row when it is
            ''' missing.
            ''' </summary>
            Public Class STORST01Row

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As STORST01Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' _container is cast to STORST01Table on every access. The cast relies on
                        ' the row having been built with a STORST01Table, which is the only
                        ' parameter type the constructor accepts.
                        Return Me.Get(DirectCast(_container, STORST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, STORST01Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, STORST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, STORST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, STORST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, STORST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, STORST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(DirectCast(_container, STORST01Table).IDXColumn, value)
                    End Set
                End Property
                Public Property SERVER() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORST01Table).SERVERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, STORST01Table).SERVERColumn, value)
                    End Set
                End Property
                Public Property DRIVE() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORST01Table).DRIVEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, STORST01Table).DRIVEColumn, value)
                    End Set
                End Property
                Public Property PATH() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORST01Table).PATHColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, STORST01Table).PATHColumn, value)
                    End Set
                End Property
                Public Property NEWFOLDERTYPEID() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORST01Table).NEWFOLDERTYPEIDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, STORST01Table).NEWFOLDERTYPEIDColumn, value)
                    End Set
                End Property
                Public Property NEWDOCUMENTTYPEID() As String
                    Get
                        Return Me.Get(DirectCast(_container, STORST01Table).NEWDOCUMENTTYPEIDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, STORST01Table).NEWDOCUMENTTYPEIDColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Short-typed like its column; an Integer assigned to it must fit in the Short
                ''' range.
                ''' </summary>
                Public Property VENDORTYPE() As Short
                    Get
                        Return Me.Get(DirectCast(_container, STORST01Table).VENDORTYPEColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(DirectCast(_container, STORST01Table).VENDORTYPEColumn, value)
                    End Set
                End Property
                Public Property APPENDCONTENTSTREAMSUPPORT() As Short
                    Get
                        Return Me.Get(DirectCast(_container, STORST01Table).APPENDCONTENTSTREAMSUPPORTColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(DirectCast(_container, STORST01Table).APPENDCONTENTSTREAMSUPPORTColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Returns the ID child row whose REFPKEY equals this row's PKEY, creating and
                ''' adding one when none exists, so even a read can change the ID table. The lookup
                ''' uses the index on the child's REFPKEY column. When several rows match, only the
                ''' first is returned.
                ''' </summary>
                Public ReadOnly Property ID_Row As IDTable.IDRow
                    Get
                        Dim result As IDTable.IDRow
                        ' The child table is requested by the name ID, the same string IDTable
                        ' passes to its base constructor. DirectCast throws InvalidCastException
                        ' if another table type comes back.
                        Dim t As IDTable = DirectCast(GetSafeChildTableProperties("ID"), IDTable)
                        With t.IndexContainer.GetIndex(t.REFPKEYColumn)
                            Dim rows As ObroFen.Data.Collections.ModelRowCollection = .Rows(Me.PKEY)
                            ' No match, so a child row is built. NewRow has already keyed it with
                            ' its RowIdentifier; that key is then replaced with a fresh GUID and
                            ' the row is linked to this parent.
                            If (rows.Count = 0) Then
                                result = DirectCast(t.NewRow, IDTable.IDRow)
                                ' Format N writes the GUID as 32 hexadecimal digits with no
                                ' hyphens or braces, for example a1b2c3d4e5f60718293a4b5c6d7e8f90.
                                result.PKEY = Guid.NewGuid.ToString("N")
                                ' Setting REFPKEY to this row's PKEY is what lets the next lookup
                                ' on the REFPKEY index match this child instead of creating
                                ' another one.
                                result.REFPKEY = Me.PKEY
                                t.AddRow(result)
                            Else
                                ' First match wins; further rows with the same REFPKEY are not
                                ' seen by the ID, ID_DESC or ID_Row members of this row.
                                result = DirectCast(rows(0), IDTable.IDRow)
                            End If
                            Return result
                        End With
                    End Get
                End Property
                ' default for DBColumn of IDTable
                Public Property ID() As String
                    Get

                        ' Reads VALUEDB of the ID child. Because it goes through ID_Row, reading
                        ' ID on a row with no ID child adds that child first.
                        Return ID_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With ID_Row
                            ' Writes only when CommonFunctions.Compare.String reports a
                            ' difference, so assigning the current value leaves both columns
                            ' untouched. For example, with VALUEDB equal to A, setting A does
                            ' nothing, while setting B stores B in both VALUEDB and VALUE.
                            If Not CommonFunctions.Compare.String(.VALUEDB, Value) Then

                                .VALUEDB = Value
                                ' VALUE receives the raw value as well, so any earlier text in
                                ' VALUE is replaced and ID_DESC then returns the same string as
                                ' ID.
                                .VALUE = Value

                            End If
                        End With
                    End Set
                End Property

                ' Calculated DescriptionColumn of IDTable
                Public ReadOnly Property ID_DESC() As String
                    Get
                        ' Returns VALUE rather than VALUEDB. The two can differ when VALUE is
                        ' written by some path other than the ID setter.
                        Return ID_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same lookup-or-create logic as ID_Row, applied to the PROTOCOL child table;
                ''' reading it on a row without a PROTOCOL child adds one with a GUID key.
                ''' </summary>
                Public ReadOnly Property PROTOCOL_Row As PROTOCOLTable.PROTOCOLRow
                    Get
                        Dim result As PROTOCOLTable.PROTOCOLRow
                        ' PROTOCOL is the name PROTOCOLTable passes to its base constructor, and
                        ' the child table that the relation STORST01_PROTOCOL targets.
                        Dim t As PROTOCOLTable = DirectCast(GetSafeChildTableProperties("PROTOCOL"), PROTOCOLTable)
                        With t.IndexContainer.GetIndex(t.REFPKEYColumn)
                            Dim rows As ObroFen.Data.Collections.ModelRowCollection = .Rows(Me.PKEY)
                            If (rows.Count = 0) Then
                                result = DirectCast(t.NewRow, PROTOCOLTable.PROTOCOLRow)
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                t.AddRow(result)
                            Else
                                result = DirectCast(rows(0), PROTOCOLTable.PROTOCOLRow)
                            End If
                            Return result
                        End With
                    End Get
                End Property
                ' default for DBColumn of PROTOCOLTable
                Public Property PROTOCOL() As String
                    Get

                        Return PROTOCOL_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With PROTOCOL_Row
                            ' Only a changed value triggers the writes and the reset below, so
                            ' reassigning the current protocol keeps VALUE1 to VALUE3 as they are.
                            If Not CommonFunctions.Compare.String(.VALUEDB, Value) Then

                                ' Both VALUEDB and VALUE take the new value, then VALUE1 to
                                ' VALUE3, tagged READ, WRITE and EXECUTE, are reset, so their
                                ' contents never carry over from the previous protocol. For
                                ' example, changing from P1 to P2 leaves all three Nothing until
                                ' they are set again.
                                .VALUEDB = Value
                                .VALUE = Value

                                ' clear related value columns
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing

                            End If
                        End With
                    End Set
                End Property

                ' Calculated DescriptionColumn of PROTOCOLTable
                Public ReadOnly Property PROTOCOL_DESC() As String
                    Get
                        ' Like ID_DESC, this returns VALUE, which the PROTOCOL setter keeps equal
                        ' to VALUEDB whenever it writes.
                        Return PROTOCOL_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same lookup-or-create logic as ID_Row, applied to the DEFAULTLOGINUSER child;
                ''' reading it on a row with no such child adds one keyed by a new GUID.
                ''' </summary>
                Public ReadOnly Property DEFAULTLOGINUSER_Row As DEFAULTLOGINUSERTable.DEFAULTLOGINUSERRow
                    Get
                        Dim result As DEFAULTLOGINUSERTable.DEFAULTLOGINUSERRow
                        Dim t As DEFAULTLOGINUSERTable = DirectCast(GetSafeChildTableProperties("DEFAULTLOGINUSER"), DEFAULTLOGINUSERTable)
                        With t.IndexContainer.GetIndex(t.REFPKEYColumn)
                            Dim rows As ObroFen.Data.Collections.ModelRowCollection = .Rows(Me.PKEY)
                            If (rows.Count = 0) Then
                                result = DirectCast(t.NewRow, DEFAULTLOGINUSERTable.DEFAULTLOGINUSERRow)
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                t.AddRow(result)
                            Else
                                result = DirectCast(rows(0), DEFAULTLOGINUSERTable.DEFAULTLOGINUSERRow)
                            End If
                            Return result
                        End With
                    End Get
                End Property
                ' default for DBColumn of DEFAULTLOGINUSERTable
                Public Property DEFAULTLOGINUSER() As String
                    Get

                        Return DEFAULTLOGINUSER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With DEFAULTLOGINUSER_Row
                            ' Unlike PROTOCOL, a change here resets no other column.
                            ' DEFAULTLOGINUSERTable has only its keys, IDX and the five value
                            ' columns.
                            If Not CommonFunctions.Compare.String(.VALUEDB, Value) Then

                                .VALUEDB = Value
                                .VALUE = Value

                            End If
                        End With
                    End Set
                End Property

                ' Calculated DescriptionColumn of DEFAULTLOGINUSERTable
                Public ReadOnly Property DEFAULTLOGINUSER_DESC() As String
                    Get
                        ' Returns VALUE. It reads through DEFAULTLOGINUSER_Row, so it too creates
                        ' the child when none exists.
                        Return DEFAULTLOGINUSER_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child table named ID under STORST01Table. Each row holds one set of value columns and
        ''' points to its parent through REFPKEY.
        ''' </summary>
        Public Class IDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY starts as the RowIdentifier set by InitRow; STORST01Row.ID_Row replaces it with
            ''' a GUID string when it creates the row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Parameterless form used by Clone; unlike the public form, it takes no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Used by STORST01Table.CreateChildTables, which passes itself as parent; only a
            ''' STORST01Table is accepted as parent.
            ''' </summary>
            Public Sub New(parentTable As STORST01Table)

                MyBase.New("ID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the protected constructor, so it gets this table's eight
            ''' columns with no parent table passed in.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New IDTable)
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
            ''' Same keying rule as the parent table: PKEY starts as the RowIdentifier, and a caller
            ''' may replace it, as ID_Row does with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New IDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(IDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports Dataset, the kind shared by all three child tables, whereas the parent
            ''' reports STOR.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Dataset
                End Get
            End Property

            ''' <summary>
            ''' Typed row for IDTable; each property reads or writes one column through the
            ''' container cast to IDTable.
            ''' </summary>
            Public Class IDRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As IDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, IDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, IDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, IDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, IDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, IDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(DirectCast(_container, IDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container, IDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, IDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, IDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, IDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, IDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, IDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, IDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, IDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB holds what STORST01Row.ID returns and sets; VALUE holds the text that
                ''' ID_DESC returns.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, IDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, IDTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child table named PROTOCOL. It is built like IDTable but has three more String columns,
        ''' VALUE1 to VALUE3, which its AddColumns tags with a ColFunction extended property.
        ''' </summary>
        Public Class PROTOCOLTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3")

            Protected Sub New()
                MyBase.New("PROTOCOL")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As STORST01Table)

                MyBase.New("PROTOCOL", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New PROTOCOLTable)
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
                Columns.Add(VALUE1Column)
                ' Each tag is set right after its column is added, giving VALUE1 READ, VALUE2
                ' WRITE and VALUE3 EXECUTE. Because the tags are set in AddColumns, both
                ' constructors apply them, including the protected one used by Clone.
                VALUE1Column.ExtendedProperties.Item("ColFunction") = "READ"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties.Item("ColFunction") = "WRITE"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties.Item("ColFunction") = "EXECUTE"

            End Sub

            ''' <summary>
            ''' PKEY starts as the RowIdentifier; PROTOCOL_Row overwrites it with a GUID when it
            ''' creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PROTOCOLRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(PROTOCOLRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Dataset, like the other two child tables.
                    Return PatConstants.enumTableKind.Dataset
                End Get
            End Property

            ''' <summary>
            ''' Typed row for PROTOCOLTable. VALUE1 to VALUE3 are plain accessors here; the clearing
            ''' of these columns happens only in the PROTOCOL setter on STORST01Row.
            ''' </summary>
            Public Class PROTOCOLRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As PROTOCOLTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, PROTOCOLTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, PROTOCOLTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, PROTOCOLTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, PROTOCOLTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, PROTOCOLTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(DirectCast(_container, PROTOCOLTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container, PROTOCOLTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, PROTOCOLTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, PROTOCOLTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, PROTOCOLTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, PROTOCOLTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, PROTOCOLTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, PROTOCOLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, PROTOCOLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the value STORST01Row.PROTOCOL compares against before deciding to
                ''' write and to clear VALUE1 to VALUE3.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, PROTOCOLTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, PROTOCOLTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The column tagged READ; the parent row's PROTOCOL setter sets it to Nothing
                ''' whenever the stored protocol changes.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(DirectCast(_container, PROTOCOLTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, PROTOCOLTable).VALUE1Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' The column tagged WRITE; it is cleared together with VALUE1 and VALUE3.
                ''' </summary>
                Public Property VALUE2() As String
                    Get
                        Return Me.Get(DirectCast(_container, PROTOCOLTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, PROTOCOLTable).VALUE2Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' The column tagged EXECUTE; it is the last of the three cleared on a protocol
                ''' change.
                ''' </summary>
                Public Property VALUE3() As String
                    Get
                        Return Me.Get(DirectCast(_container, PROTOCOLTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, PROTOCOLTable).VALUE3Column, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child table named DEFAULTLOGINUSER, with the same eight columns as IDTable and no
        ''' extended properties.
        ''' </summary>
        Public Class DEFAULTLOGINUSERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            Protected Sub New()
                MyBase.New("DEFAULTLOGINUSER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from STORST01Table.CreateChildTables with that table as parent.
            ''' </summary>
            Public Sub New(parentTable As STORST01Table)

                MyBase.New("DEFAULTLOGINUSER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DEFAULTLOGINUSERTable)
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
            ''' Keys each new row with its RowIdentifier; DEFAULTLOGINUSER_Row then replaces the key
            ''' with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DEFAULTLOGINUSERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(DEFAULTLOGINUSERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Dataset, matching IDTable and PROTOCOLTable.
                    Return PatConstants.enumTableKind.Dataset
                End Get
            End Property

            ''' <summary>
            ''' Typed row for DEFAULTLOGINUSERTable; every property maps to one column through the
            ''' container cast.
            ''' </summary>
            Public Class DEFAULTLOGINUSERRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As DEFAULTLOGINUSERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, DEFAULTLOGINUSERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, DEFAULTLOGINUSERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, DEFAULTLOGINUSERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, DEFAULTLOGINUSERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, DEFAULTLOGINUSERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(DirectCast(_container, DEFAULTLOGINUSERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container, DEFAULTLOGINUSERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, DEFAULTLOGINUSERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, DEFAULTLOGINUSERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, DEFAULTLOGINUSERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, DEFAULTLOGINUSERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, DEFAULTLOGINUSERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, DEFAULTLOGINUSERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, DEFAULTLOGINUSERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB backs STORST01Row.DEFAULTLOGINUSER; VALUE backs DEFAULTLOGINUSER_DESC.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, DEFAULTLOGINUSERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, DEFAULTLOGINUSERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class STORST01RowView

            Inherits ModelRowView

            ''' <summary>
            ''' For the parent's own seven columns, DisplayName drops the STORST01_ prefix, so
            ''' STORST01_SERVER is shown as SERVER.
            ''' </summary>
            <System.ComponentModel.DisplayName("SERVER")>
            Public Property STORST01_SERVER() As String
                Get
                    ' Reads through the view column on the container. The cast requires this row
                    ' view to belong to a STORST01View, which NewRow ensures for the rows it
                    ' creates.
                    Return Me.Get(DirectCast(_container, STORST01View).STORST01_SERVERColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).STORST01_SERVERColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("DRIVE")>
            Public Property STORST01_DRIVE() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).STORST01_DRIVEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).STORST01_DRIVEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PATH")>
            Public Property STORST01_PATH() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).STORST01_PATHColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).STORST01_PATHColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("NEWFOLDERTYPEID")>
            Public Property STORST01_NEWFOLDERTYPEID() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).STORST01_NEWFOLDERTYPEIDColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).STORST01_NEWFOLDERTYPEIDColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("NEWDOCUMENTTYPEID")>
            Public Property STORST01_NEWDOCUMENTTYPEID() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).STORST01_NEWDOCUMENTTYPEIDColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).STORST01_NEWDOCUMENTTYPEIDColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Short-typed like its view column and the VENDORTYPE column of STORST01Table.
            ''' </summary>
            <System.ComponentModel.DisplayName("VENDORTYPE")>
            Public Property STORST01_VENDORTYPE() As Short
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).STORST01_VENDORTYPEColumn)
                End Get
                Set(value As Short)
                    Me.Set(DirectCast(_container, STORST01View).STORST01_VENDORTYPEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("APPENDCONTENTSTREAMSUPPORT")>
            Public Property STORST01_APPENDCONTENTSTREAMSUPPORT() As Short
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).STORST01_APPENDCONTENTSTREAMSUPPORTColumn)
                End Get
                Set(value As Short)
                    Me.Set(DirectCast(_container, STORST01View).STORST01_APPENDCONTENTSTREAMSUPPORTColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Child display names follow the typed row: ID_VALUE is shown as ID_DESC and
            ''' ID_VALUEDB as ID, matching STORST01Row.ID_DESC and STORST01Row.ID. The other value
            ''' columns keep their own names.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID_DESC")>
            Public Property ID_VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).ID_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).ID_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ID_VALUEFIC")>
            Public Property ID_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).ID_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).ID_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ID_VALUEQMODE")>
            Public Property ID_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).ID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).ID_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ID_VALUEINFOCONDPARAM")>
            Public Property ID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).ID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).ID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Writes only the view's ID_VALUEDB column. STORST01Row.ID, whose setter also copies
            ''' the value into VALUE, is not called from here.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")>
            Public Property ID_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).ID_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).ID_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as PROTOCOL_DESC, mirroring STORST01Row.PROTOCOL_DESC, which also reads VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("PROTOCOL_DESC")>
            Public Property PROTOCOL_VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).PROTOCOL_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).PROTOCOL_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PROTOCOL_VALUEFIC")>
            Public Property PROTOCOL_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).PROTOCOL_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).PROTOCOL_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PROTOCOL_VALUEQMODE")>
            Public Property PROTOCOL_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).PROTOCOL_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).PROTOCOL_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PROTOCOL_VALUEINFOCONDPARAM")>
            Public Property PROTOCOL_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).PROTOCOL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).PROTOCOL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as PROTOCOL. This setter writes only the PROTOCOL_VALUEDB view column and does
            ''' not call STORST01Row.PROTOCOL, the setter that copies the value into VALUE and
            ''' clears VALUE1 to VALUE3.
            ''' </summary>
            <System.ComponentModel.DisplayName("PROTOCOL")>
            Public Property PROTOCOL_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).PROTOCOL_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).PROTOCOL_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The three numbered PROTOCOL columns keep their full flattened names as display
            ''' names.
            ''' </summary>
            <System.ComponentModel.DisplayName("PROTOCOL_VALUE1")>
            Public Property PROTOCOL_VALUE1() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).PROTOCOL_VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).PROTOCOL_VALUE1Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PROTOCOL_VALUE2")>
            Public Property PROTOCOL_VALUE2() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).PROTOCOL_VALUE2Column)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).PROTOCOL_VALUE2Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PROTOCOL_VALUE3")>
            Public Property PROTOCOL_VALUE3() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).PROTOCOL_VALUE3Column)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).PROTOCOL_VALUE3Column, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as DEFAULTLOGINUSER_DESC, mirroring STORST01Row.DEFAULTLOGINUSER_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("DEFAULTLOGINUSER_DESC")>
            Public Property DEFAULTLOGINUSER_VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).DEFAULTLOGINUSER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).DEFAULTLOGINUSER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("DEFAULTLOGINUSER_VALUEFIC")>
            Public Property DEFAULTLOGINUSER_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).DEFAULTLOGINUSER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).DEFAULTLOGINUSER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("DEFAULTLOGINUSER_VALUEQMODE")>
            Public Property DEFAULTLOGINUSER_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).DEFAULTLOGINUSER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).DEFAULTLOGINUSER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("DEFAULTLOGINUSER_VALUEINFOCONDPARAM")>
            Public Property DEFAULTLOGINUSER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).DEFAULTLOGINUSER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).DEFAULTLOGINUSER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as DEFAULTLOGINUSER. It writes only this view column;
            ''' STORST01Row.DEFAULTLOGINUSER, which also copies the value into VALUE, is not called
            ''' from here.
            ''' </summary>
            <System.ComponentModel.DisplayName("DEFAULTLOGINUSER")>
            Public Property DEFAULTLOGINUSER_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, STORST01View).DEFAULTLOGINUSER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(_container, STORST01View).DEFAULTLOGINUSER_VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

End Namespace
