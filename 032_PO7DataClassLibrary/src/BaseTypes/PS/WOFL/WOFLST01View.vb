' Describes a header table WOFLST01 with two detail tables, GACTIVITYCONTEXT and GACTIVITYLIST,
' and a view that shows the detail value columns beside the header. Each detail row is tied to a
' header row because its REFPKEY equals the header's PKEY. WOFLST01Table's parent-taking
' constructor builds its columns, then both child tables, then the two relations that name them,
' and that order has to hold. Typed row classes read and write cells through the column fields of
' their owning table. WOFLST01Row adds properties that find the one detail row for a header, or
' create it on first read, and changing a header's GACTIVITYCONTEXT or GACTIVITYLIST code through
' them resets the dependent VALUE columns of that detail row.
Imports System

Imports PatConstants
Imports ObroFen

Namespace BaseTypes.PS.WOFL

Partial Public Class WOFLST01View
    Inherits Global.ObroFen.Data.Specialized.ModelView

#Region "default column properties"
    ''' <summary>
    ''' Seventeen view columns follow, seven over GACTIVITYCONTEXT and ten over GACTIVITYLIST. Each
    ''' stays Nothing until CreateColumns assigns it, and the read-only properties below return
    ''' these fields unchanged, so reading one earlier yields Nothing.
    ''' </summary>
    Protected _GACTIVITYCONTEXT_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' The fields are Protected, so a subclass that overrides CreateColumns can assign them itself.
    ''' </summary>
    Protected _GACTIVITYCONTEXT_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _GACTIVITYCONTEXT_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _GACTIVITYCONTEXT_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' This field wraps VALUEDB, the cell that WOFLST01Row.GACTIVITYCONTEXT reads and writes. Its
    ''' row view property is displayed under the plain name GACTIVITYCONTEXT.
    ''' </summary>
    Protected _GACTIVITYCONTEXT_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _GACTIVITYCONTEXT_VALUE1Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _GACTIVITYCONTEXT_VALUE2Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' The GACTIVITYLIST group has three more value columns, VALUE3 to VALUE5, than the
    ''' GACTIVITYCONTEXT group, matching the extra columns of GACTIVITYLISTTable.
    ''' </summary>
    Protected _GACTIVITYLIST_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _GACTIVITYLIST_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _GACTIVITYLIST_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _GACTIVITYLIST_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _GACTIVITYLIST_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _GACTIVITYLIST_VALUE1Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _GACTIVITYLIST_VALUE2Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _GACTIVITYLIST_VALUE3Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _GACTIVITYLIST_VALUE4Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _GACTIVITYLIST_VALUE5Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
#End Region ' default column properties

#Region "constructors and initializers"
    ''' <summary>
    ''' Builds a view over a whole WOFLST01Table with no parent row. WOFLST01Table.CreateView takes
    ''' this path when parentRow is Nothing.
    ''' </summary>
    Public Sub New(mt As WOFLST01Table)
        ' All five constructors pass this same view name, so renaming the view means changing each
        ' of them.
        MyBase.New("WOFL_WOFLST01", mt)
    End Sub

    ''' <summary>
    ''' The four remaining constructors build a view tied to one parent row through a relation. They
    ''' differ only in the static type of that row: a WOFL row view, a WOFL table row, or a row of
    ''' this same header type as view row or table row. This lets CreateView choose one after a
    ''' TypeOf test.
    ''' </summary>
    Public Sub New (parentRow As WOFLView.WOFLRowView, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New("WOFL_WOFLST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As WOFLView.WOFLTable.WOFLRow, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New("WOFL_WOFLST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepting this class's own row types, as view row here or as table row below, lets
    ''' CreateView serve callers whose parent row comes from WOFLST01 itself.
    ''' </summary>
    Public Sub New (parentRow As WOFLST01RowView, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New("WOFL_WOFLST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As WOFLST01Table.WOFLST01Row, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New("WOFL_WOFLST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Looks up both child tables by name in _tables and casts them to their typed classes. It then
    ''' wraps each of their value columns in a view column and adds that column to Columns. The name
    ''' strings must equal the names the child tables pass to their base constructors. A table of
    ''' another class under either name makes DirectCast throw InvalidCastException.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The typed fields such as VALUEColumn can only be reached after this cast.
        Dim C_Table_GACTIVITYCONTEXT As GACTIVITYCONTEXTTable = DirectCast(_tables("GACTIVITYCONTEXT"), GACTIVITYCONTEXTTable)
        ' Both lookups run before any column is built, so a failed cast leaves every view column
        ' field as it was.
        Dim C_Table_GACTIVITYLIST As GACTIVITYLISTTable = DirectCast(_tables("GACTIVITYLIST"), GACTIVITYLISTTable)

        ' create view columns --------------------------------------------------------------------------------
        _GACTIVITYCONTEXT_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYCONTEXT_VALUE", C_Table_GACTIVITYCONTEXT.VALUEColumn, Nothing, Nothing)
        ' Each view column is named after the child table, an underscore and the source column,
        ' for example GACTIVITYCONTEXT_VALUE for VALUEColumn. The two Nothing arguments are the
        ' same for every column. The Columns.Add calls add the seven GACTIVITYCONTEXT columns
        ' first and then the ten GACTIVITYLIST ones.
        Columns.Add( _GACTIVITYCONTEXT_VALUEColumn)

        _GACTIVITYCONTEXT_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYCONTEXT_VALUEFIC", C_Table_GACTIVITYCONTEXT.VALUEFICColumn, Nothing, Nothing)
        Columns.Add( _GACTIVITYCONTEXT_VALUEFICColumn)

        _GACTIVITYCONTEXT_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYCONTEXT_VALUEQMODE", C_Table_GACTIVITYCONTEXT.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add( _GACTIVITYCONTEXT_VALUEQMODEColumn)

        _GACTIVITYCONTEXT_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYCONTEXT_VALUEINFOCONDPARAM", C_Table_GACTIVITYCONTEXT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add( _GACTIVITYCONTEXT_VALUEINFOCONDPARAMColumn)

        ' VALUEDB is wrapped like every other column. The view does not apply the reset of VALUE,
        ' VALUE1 and VALUE2 that WOFLST01Row.GACTIVITYCONTEXT performs when this value changes.
        _GACTIVITYCONTEXT_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYCONTEXT_VALUEDB", C_Table_GACTIVITYCONTEXT.VALUEDBColumn, Nothing, Nothing)
        Columns.Add( _GACTIVITYCONTEXT_VALUEDBColumn)

        _GACTIVITYCONTEXT_VALUE1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYCONTEXT_VALUE1", C_Table_GACTIVITYCONTEXT.VALUE1Column, Nothing, Nothing)
        Columns.Add( _GACTIVITYCONTEXT_VALUE1Column)

        _GACTIVITYCONTEXT_VALUE2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYCONTEXT_VALUE2", C_Table_GACTIVITYCONTEXT.VALUE2Column, Nothing, Nothing)
        Columns.Add( _GACTIVITYCONTEXT_VALUE2Column)

        ' From here on every source column comes from C_Table_GACTIVITYLIST, and the name prefix
        ' switches to GACTIVITYLIST. The name and the bound column are set separately, so the two
        ' must be kept in agreement by hand.
        _GACTIVITYLIST_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYLIST_VALUE", C_Table_GACTIVITYLIST.VALUEColumn, Nothing, Nothing)
        Columns.Add( _GACTIVITYLIST_VALUEColumn)

        _GACTIVITYLIST_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYLIST_VALUEFIC", C_Table_GACTIVITYLIST.VALUEFICColumn, Nothing, Nothing)
        Columns.Add( _GACTIVITYLIST_VALUEFICColumn)

        _GACTIVITYLIST_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYLIST_VALUEQMODE", C_Table_GACTIVITYLIST.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add( _GACTIVITYLIST_VALUEQMODEColumn)

        _GACTIVITYLIST_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYLIST_VALUEINFOCONDPARAM", C_Table_GACTIVITYLIST.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add( _GACTIVITYLIST_VALUEINFOCONDPARAMColumn)

        _GACTIVITYLIST_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYLIST_VALUEDB", C_Table_GACTIVITYLIST.VALUEDBColumn, Nothing, Nothing)
        Columns.Add( _GACTIVITYLIST_VALUEDBColumn)

        _GACTIVITYLIST_VALUE1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYLIST_VALUE1", C_Table_GACTIVITYLIST.VALUE1Column, Nothing, Nothing)
        Columns.Add( _GACTIVITYLIST_VALUE1Column)

        _GACTIVITYLIST_VALUE2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYLIST_VALUE2", C_Table_GACTIVITYLIST.VALUE2Column, Nothing, Nothing)
        Columns.Add( _GACTIVITYLIST_VALUE2Column)

        ' VALUE3 to VALUE5 exist only on GACTIVITYLISTTable, so the view has no GACTIVITYCONTEXT
        ' columns to match them.
        _GACTIVITYLIST_VALUE3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYLIST_VALUE3", C_Table_GACTIVITYLIST.VALUE3Column, Nothing, Nothing)
        Columns.Add( _GACTIVITYLIST_VALUE3Column)

        _GACTIVITYLIST_VALUE4Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYLIST_VALUE4", C_Table_GACTIVITYLIST.VALUE4Column, Nothing, Nothing)
        Columns.Add( _GACTIVITYLIST_VALUE4Column)

        _GACTIVITYLIST_VALUE5Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String) _
               ("GACTIVITYLIST_VALUE5", C_Table_GACTIVITYLIST.VALUE5Column, Nothing, Nothing)
        Columns.Add( _GACTIVITYLIST_VALUE5Column)

    End Sub

#End Region ' constructors and initializers

#Region "properties"
    
    ''' <summary>
    ''' These read-only properties hand out the view column objects assigned in CreateColumns. The
    ''' row view's typed properties pass them to Get and Set to address a cell.
    ''' </summary>
    Public ReadOnly Property GACTIVITYCONTEXT_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYCONTEXT_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property GACTIVITYCONTEXT_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYCONTEXT_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property GACTIVITYCONTEXT_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYCONTEXT_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property GACTIVITYCONTEXT_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYCONTEXT_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property GACTIVITYCONTEXT_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYCONTEXT_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property GACTIVITYCONTEXT_VALUE1Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYCONTEXT_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property GACTIVITYCONTEXT_VALUE2Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYCONTEXT_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property GACTIVITYLIST_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYLIST_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property GACTIVITYLIST_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYLIST_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property GACTIVITYLIST_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYLIST_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property GACTIVITYLIST_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYLIST_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property GACTIVITYLIST_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYLIST_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property GACTIVITYLIST_VALUE1Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYLIST_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property GACTIVITYLIST_VALUE2Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYLIST_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property GACTIVITYLIST_VALUE3Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYLIST_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property GACTIVITYLIST_VALUE4Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYLIST_VALUE4Column
        End Get
    End Property

    ''' <summary>
    ''' This is the last of the seventeen accessors. For a new child column to appear in the view it
    ''' needs a field, an entry in CreateColumns, an accessor here and a property in
    ''' WOFLST01RowView.
    ''' </summary>
    Public ReadOnly Property GACTIVITYLIST_VALUE5Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GACTIVITYLIST_VALUE5Column
        End Get
    End Property

#End Region ' properties

#Region "methods"
    ''' <summary>
    ''' Wraps a table row in this view's typed row view. DirectCast throws InvalidCastException when
    ''' innerRow is not a WOFLST01Row, so the view only works over rows of that class, such as those
    ''' made by WOFLST01Table.NewRow.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelRowBase
        Return New WOFLST01RowView(Me, DirectCast(innerRow, WOFLST01Table.WOFLST01Row))
    End Function

    ''' <summary>
    ''' Reports the row view class, which must match the class NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(WOFLST01View.WOFLST01RowView)
        End Get
    End Property

#End Region ' methods

    ''' <summary>
    ''' The header table. It has six columns with PKEY as primary key, and its parent-taking
    ''' constructor also creates the two child tables and their relations.
    ''' </summary>
    Public Class WOFLST01Table
        Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "default column properties"
        ''' <summary>
        ''' The column fields are ReadOnly and are assigned only in the constructors. The typed row
        ''' properties reach them by casting the row's container to WOFLST01Table.
        ''' </summary>
        Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly USERDATZUIDBERColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly USERDATAENIDBERColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly REFPKEYMAINColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        ''' <summary>
        ''' IDX is the only non-string column here and is created with the default 0 instead of
        ''' Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)
#End Region ' default column properties

#Region "constructors and initializers"
        ''' <summary>
        ''' Protected constructor that Clone uses. It builds the same six columns but creates no
        ''' child tables and no relations, and its result is handed to InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("WOFLST01")

            ' initialize columns --------------------------------------------------------------------------------
            PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("PKEY",  Nothing ) _
               With { .IsPKey= True}
            ' PKEY, created just above with IsPKey set, is the only key column. The remaining
            ' string columns start from Nothing.
            USERDATZUIDBERColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("USERDATZUIDBER",  Nothing )
            USERDATAENIDBERColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("USERDATAENIDBER",  Nothing )
            REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("REFPKEY",  Nothing )
            REFPKEYMAINColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("REFPKEYMAIN",  Nothing )
            IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32) _
               ("IDX",  0)

            ' add columns ---------------------------------------------------------------------------------------
            AddColumns()
            ' Both constructors call InitClass last, after every column has been added.
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the header as a child of a WOFL table. The steps must stay in this order. Columns
        ''' come first because the relations name PKEY. Child tables come next because the relations
        ''' look up GACTIVITYCONTEXT.REFPKEY and GACTIVITYLIST.REFPKEY by table and column name.
        ''' InitClass comes last.
        ''' </summary>
        Public Sub New(parentTable As Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLView.WOFLTable )
            MyBase.New("WOFLST01", parentTable)

            ' initialize columns --------------------------------------------------------------------------------
            PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("PKEY",  Nothing ) _
               With { .IsPKey= True}
            USERDATZUIDBERColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("USERDATZUIDBER",  Nothing )
            USERDATAENIDBERColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("USERDATAENIDBER",  Nothing )
            REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("REFPKEY",  Nothing )
            REFPKEYMAINColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("REFPKEYMAIN",  Nothing )
            ' Both constructors create identical column objects, so a new column has to be added
            ' to each of them and to AddColumns.
            IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32) _
               ("IDX",  0)

            ' add columns ---------------------------------------------------------------------------------------
            AddColumns()
            ' Creates both child tables with this table as their parent. This must run before the
            ' CreateRelation calls below.
            CreateChildTables()
            ' Links each header PKEY to the REFPKEY of GACTIVITYCONTEXT rows. The header side is
            ' found by name in Columns, and the child side by table and column name.
            ' WOFLST01Row.GACTIVITYCONTEXT_Row matches rows through the same pair of columns with
            ' its own index lookup.
            CreateRelation("WOFLST01_GACTIVITYCONTEXT", Columns.Column("PKEY"), Column("GACTIVITYCONTEXT", "REFPKEY"), True)
            ' Makes the same link for GACTIVITYLIST under its own relation name, again from the
            ' header's PKEY.
            CreateRelation("WOFLST01_GACTIVITYLIST", Columns.Column("PKEY"), Column("GACTIVITYLIST", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' Clones through the protected parameterless constructor, so the copy starts with no child
        ''' tables and no relations.
        ''' </summary>
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return InitClone(New WOFLST01Table())
        End Function

        ''' <summary>
        ''' Adds the six column fields to Columns in declaration order. Both constructors call it
        ''' only after the fields are assigned, because an earlier call would add Nothing.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add( PKEYColumn)
            Columns.Add( USERDATZUIDBERColumn)
            Columns.Add( USERDATAENIDBERColumn)
            Columns.Add( REFPKEYColumn)
            Columns.Add( REFPKEYMAINColumn)
            Columns.Add( IDXColumn)
        End Sub

        ''' <summary>
        ''' Overridable, so a subclass can build other child tables. It is called from the base
        ''' constructor path, so an override runs before the subclass's own constructor body. An
        ''' override that leaves out either table leaves the following CreateRelation calls without
        ''' the column they name.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim C_temp As Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.GACTIVITYCONTEXTTable                            ' select child table
            ' The instance is held only in a local that is never read again. The relation lookups
            ' that follow find it through this parent by table name.
            C_temp = New Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.GACTIVITYCONTEXTTable(Me)
            Dim C__temp As Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.GACTIVITYLISTTable                            ' select child table
            C__temp = New Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.GACTIVITYLISTTable(Me)
        End Sub

#End Region ' constructors and initializers

#Region "methods"
        ''' <summary>
        ''' Picks the view constructor that matches the runtime type of parentRow. The TypeOf checks
        ''' run in order and the first match wins. With no parent row the view covers the whole
        ''' table, and any other row type goes to the base implementation. Example: a
        ''' WOFLST01RowView parent fails both WOFL tests, is caught by the third branch, and yields
        ''' a view over that row through parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As Global.ObroFen.Data.ModelRelation, parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New WOFLST01View(Me)
            ElseIf TypeOf parentRow Is WOFLView.WOFLRowView Then
                Return New WOFLST01View(DirectCast(parentRow,WOFLView.WOFLRowView ), parentRelation)
            ElseIf TypeOf parentRow Is WOFLView.WOFLTable.WOFLRow Then
                Return New WOFLST01View(DirectCast(parentRow,WOFLView.WOFLTable.WOFLRow ), parentRelation)
            ElseIf TypeOf parentRow Is WOFLST01RowView Then
                Return New WOFLST01View(DirectCast(parentRow, WOFLST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is WOFLST01Table.WOFLST01Row Then
                Return New WOFLST01View(DirectCast(parentRow, WOFLST01Table.WOFLST01Row), parentRelation)
            Else
                ' The base CreateView handles every parent row type not listed above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Gives each new row a primary key before it is returned by copying its RowIdentifier into
        ''' PrimaryKeyColumn. The object is changed in place, so the caller gets back the same row
        ''' it passed in.
        ''' </summary>
        Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every new header row passes through InitRow, so callers receive a row whose primary key
        ''' is already set.
        ''' </summary>
        Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
            Return InitRow(New WOFLST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Matches the class that NewRow constructs.
                Return GetType(WOFLST01View.WOFLST01Table.WOFLST01Row)
            End Get
        End Property

        ''' <summary>
        ''' WOFLST01 reports itself as Header, and both child tables report Detail.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                return enumTableKind.Header
            End Get
        End Property
#End Region ' methods

        ''' <summary>
        ''' Typed row for the header. Plain properties each read and write one cell. The _Row
        ''' properties reach into the child tables. GACTIVITYCONTEXT and GACTIVITYLIST, with their
        ''' _DESC partners, are shortcuts to the matched detail row's VALUEDB and VALUE.
        ''' </summary>
        Public Class WOFLST01Row
            Inherits Global.ObroFen.Data.ModelRow
            ''' <summary>
            ''' Only a WOFLST01Table can be passed, and that is the class every property below casts
            ''' _container to.
            ''' </summary>
            Public Sub New(table As WOFLST01Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As System.String
                Get
                    ' Get and Set are written in brackets because they are reserved words in
                    ' Visual Basic. If _container is not a WOFLST01Table, the cast throws
                    ' InvalidCastException.
                    Return [Get](DirectCast(_container, WOFLST01Table).PKEYColumn)
                End Get
                Set
                    [Set](DirectCast(_container, WOFLST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As System.String
                Get
                    Return [Get](DirectCast(_container, WOFLST01Table).USERDATZUIDBERColumn)
                End Get
                Set
                    [Set](DirectCast(_container, WOFLST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As System.String
                Get
                    Return [Get](DirectCast(_container, WOFLST01Table).USERDATAENIDBERColumn)
                End Get
                Set
                    [Set](DirectCast(_container, WOFLST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The header's own REFPKEY and REFPKEYMAIN are plain string cells, and nothing in this
            ''' file sets them.
            ''' </summary>
            Public Property REFPKEY As System.String
                Get
                    Return [Get](DirectCast(_container, WOFLST01Table).REFPKEYColumn)
                End Get
                Set
                    [Set](DirectCast(_container, WOFLST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As System.String
                Get
                    Return [Get](DirectCast(_container, WOFLST01Table).REFPKEYMAINColumn)
                End Get
                Set
                    [Set](DirectCast(_container, WOFLST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is an Int32 cell whose column default is 0.
            ''' </summary>
            Public Property IDX As System.Int32
                Get
                    Return [Get](DirectCast(_container, WOFLST01Table).IDXColumn)
                End Get
                Set
                    [Set](DirectCast(_container, WOFLST01Table).IDXColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Returns the GACTIVITYCONTEXT row that belongs to this header and creates it when
            ''' none exists, so reading this property can add a row to the child table. Rows are
            ''' matched through an index on REFPKEY keyed with this row's PKEY. If several rows
            ''' match, the first is used and the rest are ignored.
            ''' </summary>
            Public ReadOnly Property GACTIVITYCONTEXT_Row As Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.GACTIVITYCONTEXTTable.GACTIVITYCONTEXTRow
                Get
                    ' The child table is fetched by name and cast to its typed class so that its
                    ' column fields can be used.
                    Dim C_tab As GACTIVITYCONTEXTTable = DirectCast(GetSafeChildTableProperties("GACTIVITYCONTEXT"), GACTIVITYCONTEXTTable)
                    Dim C_cols As Global.ObroFen.Data.ModelColumn() = { C_tab.REFPKEYColumn}
                    ' Example: for a header whose PKEY is k, the index yields every
                    ' GACTIVITYCONTEXT row whose REFPKEY equals k. An empty result leads to the
                    ' creation path below.
                    Dim C_rows As Global.ObroFen.Data.Collections.ModelRowCollection = C_tab.IndexContainer.GetIndex(C_cols).Rows(PKEY)
                    ' A nonzero count returns the first entry, in whatever order the index keeps
                    ' its rows.
                    If C_rows.Count <> 0 Then
                        Return DirectCast(C_rows(0),Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.GACTIVITYCONTEXTTable.GACTIVITYCONTEXTRow)
                    End If
                    Dim C_result As Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.GACTIVITYCONTEXTTable.GACTIVITYCONTEXTRow 
                    ' NewRow runs the child table's InitRow, which stores the RowIdentifier as
                    ' primary key. The next line replaces that key.
                    C_result = DirectCast(C_tab.NewRow(), Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.GACTIVITYCONTEXTTable.GACTIVITYCONTEXTRow)
                    ' The new key is a fresh GUID in the N format: 32 hexadecimal digits with no
                    ' hyphens.
                    C_result.PKEY = system.Guid.NewGuid().ToString("N")
                    ' Setting REFPKEY to this header's PKEY lets the index lookup above find this
                    ' row on the next read. If the header's PKEY later changes, the lookup no
                    ' longer finds this row, and a further read creates another one.
                    C_result.REFPKEY = PKEY
                    ' The row is added before it is returned, so even a read-only caller such as
                    ' GACTIVITYCONTEXT_DESC leaves a new detail row in the table.
                    C_tab.AddRow(C_result)
                    Return C_result
                End Get
            End Property

            ''' <summary>
            ''' Exposes the matched detail row's VALUEDB. Both getter and setter go through
            ''' GACTIVITYCONTEXT_Row and can therefore create that row.
            ''' </summary>
            Public Property GACTIVITYCONTEXT As System.String
                Get
                    Return GACTIVITYCONTEXT_Row.VALUEDB
                End Get
                Set
                    Dim C_row As Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.GACTIVITYCONTEXTTable.GACTIVITYCONTEXTRow  = GACTIVITYCONTEXT_Row
                    ' Only a real change resets the row, with equality decided by
                    ' CommonFunctions.Compare.String. Example: with VALUEDB "A" and VALUE1 "x",
                    ' assigning "B" sets VALUEDB and VALUE to "B" and clears VALUE1 and VALUE2.
                    ' Assigning "B" again leaves VALUE1 as it is.
                    If Not Global.ObroFen.Common.CommonFunctions.Compare.String(C_row.VALUEDB, Value) Then
                        C_row.VALUEDB = Value
                        ' VALUE is overwritten with the new value, so GACTIVITYCONTEXT_DESC
                        ' returns that same string until something else writes VALUE.
                        C_row.VALUE = Value
                        ' VALUE1 and VALUE2 are cleared. VALUEFIC, VALUEQMODE and
                        ' VALUEINFOCONDPARAM keep their contents.
                        C_row.VALUE1 = Nothing
                        C_row.VALUE2 = Nothing
                    End If       
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE, not VALUEDB, of the matched detail row, and like the other accessors it
            ''' can create that row.
            ''' </summary>
            Public ReadOnly Property GACTIVITYCONTEXT_DESC As System.String
                Get
                    Return GACTIVITYCONTEXT_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Uses the same get-or-create lookup as GACTIVITYCONTEXT_Row, against GACTIVITYLIST
            ''' and its own REFPKEY index.
            ''' </summary>
            Public ReadOnly Property GACTIVITYLIST_Row As Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.GACTIVITYLISTTable.GACTIVITYLISTRow
                Get
                    Dim C_tab As GACTIVITYLISTTable = DirectCast(GetSafeChildTableProperties("GACTIVITYLIST"), GACTIVITYLISTTable)
                    Dim C_cols As Global.ObroFen.Data.ModelColumn() = { C_tab.REFPKEYColumn}
                    Dim C_rows As Global.ObroFen.Data.Collections.ModelRowCollection = C_tab.IndexContainer.GetIndex(C_cols).Rows(PKEY)
                    ' No match means no detail row yet. Otherwise the first row the index returns
                    ' is used.
                    If C_rows.Count <> 0 Then
                        Return DirectCast(C_rows(0),Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.GACTIVITYLISTTable.GACTIVITYLISTRow)
                    End If
                    Dim C_result As Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.GACTIVITYLISTTable.GACTIVITYLISTRow 
                    C_result = DirectCast(C_tab.NewRow(), Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.GACTIVITYLISTTable.GACTIVITYLISTRow)
                    ' As with the context row, the key set by InitRow is replaced by a hyphen-free
                    ' GUID.
                    C_result.PKEY = system.Guid.NewGuid().ToString("N")
                    C_result.REFPKEY = PKEY
                    ' The row is added before it is returned, so reading GACTIVITYLIST or
                    ' GACTIVITYLIST_DESC can grow the detail table by one row for each header key
                    ' that has none.
                    C_tab.AddRow(C_result)
                    Return C_result
                End Get
            End Property

            ''' <summary>
            ''' Exposes the GACTIVITYLIST row's VALUEDB. Writing it uses the same change test as
            ''' GACTIVITYCONTEXT but clears more columns.
            ''' </summary>
            Public Property GACTIVITYLIST As System.String
                Get
                    ' For a header with no detail row yet, this first creates one, and VALUEDB
                    ' then holds whatever a fresh row holds for a column whose default is Nothing.
                    Return GACTIVITYLIST_Row.VALUEDB
                End Get
                Set
                    Dim C_row As Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.GACTIVITYLISTTable.GACTIVITYLISTRow  = GACTIVITYLIST_Row
                    ' On a change, VALUEDB and VALUE take the new value and all five of VALUE1 to
                    ' VALUE5 are cleared. An equal value changes nothing.
                    If Not Global.ObroFen.Common.CommonFunctions.Compare.String(C_row.VALUEDB, Value) Then
                        C_row.VALUEDB = Value
                        C_row.VALUE = Value
                        C_row.VALUE1 = Nothing
                        C_row.VALUE2 = Nothing
                        C_row.VALUE3 = Nothing
                        C_row.VALUE4 = Nothing
                        C_row.VALUE5 = Nothing
                    End If       
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE of the matched GACTIVITYLIST row, which the setter above fills with the
            ''' same string as VALUEDB.
            ''' </summary>
            Public ReadOnly Property GACTIVITYLIST_DESC As System.String
                Get
                    Return GACTIVITYLIST_Row.VALUE
                End Get
            End Property

        End Class ' WOFLST01Row
    End Class ' WOFLST01Table

    ''' <summary>
    ''' Detail table for GACTIVITYCONTEXT, tied to WOFLST01 through REFPKEY. It has ten columns, and
    ''' VALUE1 and VALUE2 carry a ColFunction extended property.
    ''' </summary>
    Public Class GACTIVITYCONTEXTTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "default column properties"
        Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        ''' <summary>
        ''' VALUEDB holds the value that the header's GACTIVITYCONTEXT property reads and writes,
        ''' and VALUE is its companion that the same setter keeps equal.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUE1Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUE2Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
#End Region ' default column properties

#Region "constructors and initializers"
        ''' <summary>
        ''' Protected constructor used by Clone in this class. Unlike the constructor below, it
        ''' passes no parent table to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("GACTIVITYCONTEXT")

            ' initialize columns --------------------------------------------------------------------------------
            PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("PKEY",  Nothing ) _
               With { .IsPKey= True}
            REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("REFPKEY",  Nothing )
            IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32) _
               ("IDX",  0)
            VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE",  Nothing )
            VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUEFIC",  Nothing )
            VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUEQMODE",  Nothing )
            VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUEINFOCONDPARAM",  Nothing )
            VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUEDB",  Nothing )
            VALUE1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE1",  Nothing )
            VALUE2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE2",  Nothing )

            ' add columns ---------------------------------------------------------------------------------------
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called by WOFLST01Table.CreateChildTables with the header table as parent. The name
        ''' GACTIVITYCONTEXT given here is the one every lookup of this table uses.
        ''' </summary>
        Public Sub New(parentTable As Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.WOFLST01Table )
            MyBase.New("GACTIVITYCONTEXT", parentTable)

            ' initialize columns --------------------------------------------------------------------------------
            PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("PKEY",  Nothing ) _
               With { .IsPKey= True}
            REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("REFPKEY",  Nothing )
            IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32) _
               ("IDX",  0)
            VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE",  Nothing )
            VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUEFIC",  Nothing )
            VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUEQMODE",  Nothing )
            VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUEINFOCONDPARAM",  Nothing )
            VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUEDB",  Nothing )
            VALUE1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE1",  Nothing )
            VALUE2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE2",  Nothing )

            ' add columns ---------------------------------------------------------------------------------------
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone comes from the parameterless constructor, so it has no parent table.
        ''' </summary>
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return InitClone(New GACTIVITYCONTEXTTable())
        End Function

        ''' <summary>
        ''' Columns are added in declaration order, and each ColFunction entry is written right
        ''' after its column is added.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add( PKEYColumn)
            Columns.Add( REFPKEYColumn)
            Columns.Add( IDXColumn)
            Columns.Add( VALUEColumn)
            Columns.Add( VALUEFICColumn)
            Columns.Add( VALUEQMODEColumn)
            Columns.Add( VALUEINFOCONDPARAMColumn)
            Columns.Add( VALUEDBColumn)
            Columns.Add( VALUE1Column)
            ' The ColFunction values are plain strings stored on the columns, and nothing in this
            ' file reads them.
            VALUE1Column.ExtendedProperties("ColFunction")="GALBETO"
            Columns.Add( VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction")="QMODE"

        End Sub

#End Region ' constructors and initializers

#Region "methods"
        ''' <summary>
        ''' Uses the same key setup as the header, storing RowIdentifier as primary key. Rows
        ''' created by WOFLST01Row.GACTIVITYCONTEXT_Row then get a GUID key instead.
        ''' </summary>
        Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
            Return InitRow(New GACTIVITYCONTEXTRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(WOFLST01View.GACTIVITYCONTEXTTable.GACTIVITYCONTEXTRow)
            End Get
        End Property

        ''' <summary>
        ''' Reported as Detail, while WOFLST01Table reports Header.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                return enumTableKind.Detail
            End Get
        End Property
#End Region ' methods

        ''' <summary>
        ''' Typed row whose properties each cast _container to GACTIVITYCONTEXTTable and read or
        ''' write one column.
        ''' </summary>
        Public Class GACTIVITYCONTEXTRow
            Inherits Global.ObroFen.Data.ModelRow
            Public Sub New(table As GACTIVITYCONTEXTTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYCONTEXTTable).PKEYColumn)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYCONTEXTTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning header row. Both the relation and the header's
            ''' index lookup match on this column.
            ''' </summary>
            Public Property REFPKEY As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYCONTEXTTable).REFPKEYColumn)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYCONTEXTTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As System.Int32
                Get
                    Return [Get](DirectCast(_container, GACTIVITYCONTEXTTable).IDXColumn)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYCONTEXTTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYCONTEXTTable).VALUEColumn)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYCONTEXTTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYCONTEXTTable).VALUEFICColumn)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYCONTEXTTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYCONTEXTTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYCONTEXTTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYCONTEXTTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB, VALUE, VALUE1 and VALUE2 are the four cells that the header's
            ''' GACTIVITYCONTEXT setter changes together. Writing them here directly skips that
            ''' rule.
            ''' </summary>
            Public Property VALUEDB As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYCONTEXTTable).VALUEDBColumn)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYCONTEXTTable).VALUEDBColumn, value)
                End Set
            End Property

            Public Property VALUE1 As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYCONTEXTTable).VALUE1Column)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYCONTEXTTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYCONTEXTTable).VALUE2Column)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYCONTEXTTable).VALUE2Column, value)
                End Set
            End Property

        End Class ' GACTIVITYCONTEXTRow
    End Class ' GACTIVITYCONTEXTTable

    ''' <summary>
    ''' Detail table for GACTIVITYLIST, built like GACTIVITYCONTEXTTable but with thirteen columns
    ''' because VALUE3 to VALUE5 are added.
    ''' </summary>
    Public Class GACTIVITYLISTTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "default column properties"
        Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUE1Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUE2Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUE3Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUE4Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly VALUE5Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
#End Region ' default column properties

#Region "constructors and initializers"
        ''' <summary>
        ''' Used by Clone, and it passes no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("GACTIVITYLIST")

            ' initialize columns --------------------------------------------------------------------------------
            PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("PKEY",  Nothing ) _
               With { .IsPKey= True}
            REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("REFPKEY",  Nothing )
            IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32) _
               ("IDX",  0)
            VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE",  Nothing )
            VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUEFIC",  Nothing )
            VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUEQMODE",  Nothing )
            VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUEINFOCONDPARAM",  Nothing )
            VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUEDB",  Nothing )
            VALUE1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE1",  Nothing )
            VALUE2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE2",  Nothing )
            VALUE3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE3",  Nothing )
            VALUE4Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE4",  Nothing )
            VALUE5Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE5",  Nothing )

            ' add columns ---------------------------------------------------------------------------------------
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called by WOFLST01Table.CreateChildTables. The name GACTIVITYLIST must match the name
        ''' used by CreateColumns, by the relation and by GACTIVITYLIST_Row.
        ''' </summary>
        Public Sub New(parentTable As Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.WOFLST01Table )
            MyBase.New("GACTIVITYLIST", parentTable)

            ' initialize columns --------------------------------------------------------------------------------
            PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("PKEY",  Nothing ) _
               With { .IsPKey= True}
            REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("REFPKEY",  Nothing )
            IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32) _
               ("IDX",  0)
            VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE",  Nothing )
            VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUEFIC",  Nothing )
            VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUEQMODE",  Nothing )
            VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUEINFOCONDPARAM",  Nothing )
            VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUEDB",  Nothing )
            VALUE1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE1",  Nothing )
            VALUE2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE2",  Nothing )
            VALUE3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE3",  Nothing )
            VALUE4Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE4",  Nothing )
            VALUE5Column = New Global.ObroFen.Data.Generic.ModelColumn(Of System.String) _
               ("VALUE5",  Nothing )

            ' add columns ---------------------------------------------------------------------------------------
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Return InitClone(New GACTIVITYLISTTable())
        End Function

        ''' <summary>
        ''' Adds thirteen columns, and VALUE1 to VALUE5 each get a ColFunction equal to their own
        ''' column name.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add( PKEYColumn)
            Columns.Add( REFPKEYColumn)
            Columns.Add( IDXColumn)
            Columns.Add( VALUEColumn)
            Columns.Add( VALUEFICColumn)
            Columns.Add( VALUEQMODEColumn)
            Columns.Add( VALUEINFOCONDPARAMColumn)
            Columns.Add( VALUEDBColumn)
            Columns.Add( VALUE1Column)
            VALUE1Column.ExtendedProperties("ColFunction")="VALUE1"
            Columns.Add( VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction")="VALUE2"
            Columns.Add( VALUE3Column)
            VALUE3Column.ExtendedProperties("ColFunction")="VALUE3"
            Columns.Add( VALUE4Column)
            VALUE4Column.ExtendedProperties("ColFunction")="VALUE4"
            Columns.Add( VALUE5Column)
            VALUE5Column.ExtendedProperties("ColFunction")="VALUE5"

        End Sub

#End Region ' constructors and initializers

#Region "methods"
        ''' <summary>
        ''' Sets the primary key from RowIdentifier. Rows made by WOFLST01Row.GACTIVITYLIST_Row get
        ''' a GUID key afterwards.
        ''' </summary>
        Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
            Return InitRow(New GACTIVITYLISTRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(WOFLST01View.GACTIVITYLISTTable.GACTIVITYLISTRow)
            End Get
        End Property

        ''' <summary>
        ''' Reported as Detail, like GACTIVITYCONTEXTTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                return enumTableKind.Detail
            End Get
        End Property
#End Region ' methods

        ''' <summary>
        ''' Typed row whose properties each cast _container to GACTIVITYLISTTable and read or write
        ''' one column.
        ''' </summary>
        Public Class GACTIVITYLISTRow
            Inherits Global.ObroFen.Data.ModelRow
            Public Sub New(table As GACTIVITYLISTTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYLISTTable).PKEYColumn)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYLISTTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY holds the owning header's PKEY, and the header's lookup and relation both
            ''' match on it.
            ''' </summary>
            Public Property REFPKEY As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYLISTTable).REFPKEYColumn)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYLISTTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As System.Int32
                Get
                    Return [Get](DirectCast(_container, GACTIVITYLISTTable).IDXColumn)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYLISTTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYLISTTable).VALUEColumn)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYLISTTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYLISTTable).VALUEFICColumn)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYLISTTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYLISTTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYLISTTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYLISTTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYLISTTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Writing VALUEDB here directly does not clear VALUE1 to VALUE5. Only the header's
            ''' GACTIVITYLIST setter does that.
            ''' </summary>
            Public Property VALUEDB As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYLISTTable).VALUEDBColumn)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYLISTTable).VALUEDBColumn, value)
                End Set
            End Property

            Public Property VALUE1 As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYLISTTable).VALUE1Column)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYLISTTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYLISTTable).VALUE2Column)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYLISTTable).VALUE2Column, value)
                End Set
            End Property

            Public Property VALUE3 As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYLISTTable).VALUE3Column)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYLISTTable).VALUE3Column, value)
                End Set
            End Property

            Public Property VALUE4 As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYLISTTable).VALUE4Column)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYLISTTable).VALUE4Column, value)
                End Set
            End Property

            Public Property VALUE5 As System.String
                Get
                    Return [Get](DirectCast(_container, GACTIVITYLISTTable).VALUE5Column)
                End Get
                Set
                    [Set](DirectCast(_container, GACTIVITYLISTTable).VALUE5Column, value)
                End Set
            End Property

        End Class ' GACTIVITYLISTRow
    End Class ' GACTIVITYLISTTable

#Region "View Rows"
    Public Partial Class WOFLST01RowView
        Inherits Global.ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Row view over a WOFLST01View. Each property casts _container to WOFLST01View and reads
        ''' or writes through the view column of the same name. DisplayName differs from the
        ''' property name in four places: VALUE is shown under the _DESC name and VALUEDB under the
        ''' plain table name. This matches WOFLST01Row, where GACTIVITYCONTEXT returns VALUEDB and
        ''' GACTIVITYCONTEXT_DESC returns VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("GACTIVITYCONTEXT_DESC")> _
        Public Property GACTIVITYCONTEXT_VALUE As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYCONTEXT_VALUEColumn)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYCONTEXT_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("GACTIVITYCONTEXT_VALUEFIC")> _
        Public Property GACTIVITYCONTEXT_VALUEFIC As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYCONTEXT_VALUEFICColumn)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYCONTEXT_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("GACTIVITYCONTEXT_VALUEQMODE")> _
        Public Property GACTIVITYCONTEXT_VALUEQMODE As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYCONTEXT_VALUEQMODEColumn)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYCONTEXT_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("GACTIVITYCONTEXT_VALUEINFOCONDPARAM")> _
        Public Property GACTIVITYCONTEXT_VALUEINFOCONDPARAM As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYCONTEXT_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYCONTEXT_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Setting this writes only the VALUEDB view column. It does not reset VALUE, VALUE1 or
        ''' VALUE2 as WOFLST01Row.GACTIVITYCONTEXT does on a change.
        ''' </summary>
        <System.ComponentModel.DisplayName("GACTIVITYCONTEXT")> _
        Public Property GACTIVITYCONTEXT_VALUEDB As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYCONTEXT_VALUEDBColumn)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYCONTEXT_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("GACTIVITYCONTEXT_VALUE1")> _
        Public Property GACTIVITYCONTEXT_VALUE1 As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYCONTEXT_VALUE1Column)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYCONTEXT_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("GACTIVITYCONTEXT_VALUE2")> _
        Public Property GACTIVITYCONTEXT_VALUE2 As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYCONTEXT_VALUE2Column)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYCONTEXT_VALUE2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown under GACTIVITYLIST_DESC, the same name as the table row property that reads
        ''' VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("GACTIVITYLIST_DESC")> _
        Public Property GACTIVITYLIST_VALUE As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUEColumn)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("GACTIVITYLIST_VALUEFIC")> _
        Public Property GACTIVITYLIST_VALUEFIC As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUEFICColumn)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("GACTIVITYLIST_VALUEQMODE")> _
        Public Property GACTIVITYLIST_VALUEQMODE As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUEQMODEColumn)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("GACTIVITYLIST_VALUEINFOCONDPARAM")> _
        Public Property GACTIVITYLIST_VALUEINFOCONDPARAM As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Only VALUEDB is written. VALUE and VALUE1 to VALUE5 keep their contents, unlike a change
        ''' made through WOFLST01Row.GACTIVITYLIST.
        ''' </summary>
        <System.ComponentModel.DisplayName("GACTIVITYLIST")> _
        Public Property GACTIVITYLIST_VALUEDB As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUEDBColumn)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("GACTIVITYLIST_VALUE1")> _
        Public Property GACTIVITYLIST_VALUE1 As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUE1Column)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("GACTIVITYLIST_VALUE2")> _
        Public Property GACTIVITYLIST_VALUE2 As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUE2Column)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUE2Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("GACTIVITYLIST_VALUE3")> _
        Public Property GACTIVITYLIST_VALUE3 As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUE3Column)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUE3Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("GACTIVITYLIST_VALUE4")> _
        Public Property GACTIVITYLIST_VALUE4 As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUE4Column)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUE4Column, value)
            End Set
        End Property

        ''' <summary>
        ''' The last of the seventeen row view properties, one for each view column created in
        ''' CreateColumns.
        ''' </summary>
        <System.ComponentModel.DisplayName("GACTIVITYLIST_VALUE5")> _
        Public Property GACTIVITYLIST_VALUE5 As System.String
            Get
                Return [Get](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUE5Column)
            End Get
            Set
                [Set](DirectCast(_container, WOFLST01View).GACTIVITYLIST_VALUE5Column, value)
            End Set
        End Property

    End Class ' WOFLST01RowView
#End Region ' View Rows

End Class ' WOFLST01View

End Namespace
