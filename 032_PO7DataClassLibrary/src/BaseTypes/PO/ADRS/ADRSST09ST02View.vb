' Defines a typed view, a table and a row class over one set of rows, each linked to rows of a
' child table named VGARTANSPGRP whose REFPKEY holds the parent row's PKEY. ADRSST09ST02Table
' builds its columns, then the child table, then a relation from its PKEY to the child's REFPKEY.
' ADRSST09ST02View reads the child table from the base class's _tables and maps each child value
' column to a view column prefixed VGARTANSPGRP_. ADRSST09ST02RowView exposes those view columns
' as properties. On the table row, VGARTANSPGRP_Row finds the matching child row or creates one,
' and VGARTANSPGRP reads and writes through it.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.ComponentModel
Imports ObroFen.Interfaces
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Common

Namespace BaseTypes.PO.ADRS
Partial Public Class ADRSST09ST02View
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' These ten view columns are assigned only in CreateColumns. Until it has run, they and the
    ''' properties that return them are Nothing.
    ''' </summary>
    Protected _VGARTANSPGRP_VALUEColumn As ModelColumn(Of String, String)
    Protected _VGARTANSPGRP_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VGARTANSPGRP_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VGARTANSPGRP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VGARTANSPGRP_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _VGARTANSPGRP_VALUE1Column As ModelColumn(Of String, String)
    Protected _VGARTANSPGRP_VALUE2Column As ModelColumn(Of String, String)
    Protected _VGARTANSPGRP_VALUE3Column As ModelColumn(Of String, String)
    Protected _VGARTANSPGRP_VALUE4Column As ModelColumn(Of String, String)
    Protected _VGARTANSPGRP_VALUE5Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Every constructor passes the same view name, ADRSST09_ADRSST09ST02. This one builds the view
    ''' over a whole table with no parent row, which is the case CreateView uses when parentRow is
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSST09ST02Table)
        MyBase.New("ADRSST09_ADRSST09ST02", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads differ only in the static type of parentRow.
    ''' ADRSST09ST02Table.CreateView picks one of them by checking the runtime type of the row it is
    ''' given.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST09View.ADRSST09RowView, ByVal relation As ModelRelation)
        MyBase.New("ADRSST09_ADRSST09ST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSST09View.ADRSST09Table.ADRSST09Row, ByVal relation As ModelRelation)
        MyBase.New("ADRSST09_ADRSST09ST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSST09ST02RowView, ByVal relation As ModelRelation)
        MyBase.New("ADRSST09_ADRSST09ST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSST09ST02Table.ADRSST09ST02Row, ByVal relation As ModelRelation)
        MyBase.New("ADRSST09_ADRSST09ST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Pairs each view column name, which is the child column name with the prefix VGARTANSPGRP_,
    ''' with the VGARTANSPGRP table column it reads. For example, VGARTANSPGRP_VALUEDB is backed by
    ''' table.VALUEDBColumn. The order of Columns.Add calls is the order the columns appear in the
    ''' view's column collection.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The entry named VGARTANSPGRP must be a VGARTANSPGRPTable, otherwise CType throws
        ' InvalidCastException before any column is built.
        Dim table As VGARTANSPGRPTable = CType(_tables.Value("VGARTANSPGRP"), VGARTANSPGRPTable)
        _VGARTANSPGRP_VALUEColumn = New ModelColumn(Of String, String)("VGARTANSPGRP_VALUE", table.VALUEColumn)
        Columns.Add(_VGARTANSPGRP_VALUEColumn)
        _VGARTANSPGRP_VALUEFICColumn = New ModelColumn(Of String, String)("VGARTANSPGRP_VALUEFIC", table.VALUEFICColumn)
        Columns.Add(_VGARTANSPGRP_VALUEFICColumn)
        _VGARTANSPGRP_VALUEQMODEColumn = New ModelColumn(Of String, String)("VGARTANSPGRP_VALUEQMODE", table.VALUEQMODEColumn)
        Columns.Add(_VGARTANSPGRP_VALUEQMODEColumn)
        _VGARTANSPGRP_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VGARTANSPGRP_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn)
        Columns.Add(_VGARTANSPGRP_VALUEINFOCONDPARAMColumn)
        _VGARTANSPGRP_VALUEDBColumn = New ModelColumn(Of String, String)("VGARTANSPGRP_VALUEDB", table.VALUEDBColumn)
        Columns.Add(_VGARTANSPGRP_VALUEDBColumn)
        _VGARTANSPGRP_VALUE1Column = New ModelColumn(Of String, String)("VGARTANSPGRP_VALUE1", table.VALUE1Column)
        Columns.Add(_VGARTANSPGRP_VALUE1Column)
        _VGARTANSPGRP_VALUE2Column = New ModelColumn(Of String, String)("VGARTANSPGRP_VALUE2", table.VALUE2Column)
        Columns.Add(_VGARTANSPGRP_VALUE2Column)
        _VGARTANSPGRP_VALUE3Column = New ModelColumn(Of String, String)("VGARTANSPGRP_VALUE3", table.VALUE3Column)
        Columns.Add(_VGARTANSPGRP_VALUE3Column)
        _VGARTANSPGRP_VALUE4Column = New ModelColumn(Of String, String)("VGARTANSPGRP_VALUE4", table.VALUE4Column)
        Columns.Add(_VGARTANSPGRP_VALUE4Column)
        _VGARTANSPGRP_VALUE5Column = New ModelColumn(Of String, String)("VGARTANSPGRP_VALUE5", table.VALUE5Column)
        Columns.Add(_VGARTANSPGRP_VALUE5Column)
    End Sub

    Public ReadOnly Property VGARTANSPGRP_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _VGARTANSPGRP_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property VGARTANSPGRP_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _VGARTANSPGRP_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property VGARTANSPGRP_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _VGARTANSPGRP_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property VGARTANSPGRP_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _VGARTANSPGRP_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property VGARTANSPGRP_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _VGARTANSPGRP_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property VGARTANSPGRP_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _VGARTANSPGRP_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property VGARTANSPGRP_VALUE2Column() As ModelColumn(Of String, String)
        Get
            Return _VGARTANSPGRP_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property VGARTANSPGRP_VALUE3Column() As ModelColumn(Of String, String)
        Get
            Return _VGARTANSPGRP_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property VGARTANSPGRP_VALUE4Column() As ModelColumn(Of String, String)
        Get
            Return _VGARTANSPGRP_VALUE4Column
        End Get
    End Property

    Public ReadOnly Property VGARTANSPGRP_VALUE5Column() As ModelColumn(Of String, String)
        Get
            Return _VGARTANSPGRP_VALUE5Column
        End Get
    End Property

    ''' <summary>
    ''' Wraps the base row in the typed row view. innerRow must be an ADRSST09ST02Row, or the CType
    ''' throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New ADRSST09ST02RowView(Me, CType(innerRow, ADRSST09ST02Table.ADRSST09ST02Row))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow creates, so the two must be changed together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(ADRSST09ST02RowView)
        End Get
    End Property

    ''' <summary>
    ''' Holds the parent rows. Its two constructors differ: only the one taking a parent table
    ''' creates the VGARTANSPGRP child table and the relation to it.
    ''' </summary>
    Public Class ADRSST09ST02Table
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' PKEY is the only column marked as primary key. REFPKEY and REFPKEYMAIN are plain string
        ''' columns here; the relation built in the constructor uses PKEY, not these.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Int32)


        ''' <summary>
        ''' Used by Clone. It builds and adds the same six columns but creates no child table and no
        ''' relation, so VGARTANSPGRP_Row on a row of such a table depends on whatever InitClone
        ''' provides.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSST09ST02")
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Int32)("IDX")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The order matters. Columns are created and added first, and CreateChildTables must run
        ''' before CreateRelation, because the relation looks up the REFPKEY column of the table
        ''' named VGARTANSPGRP. InitClass runs last, after columns, child table and relation exist.
        ''' </summary>
        Public Sub New(ByVal parentTable As ADRSST09View.ADRSST09Table)
            MyBase.New("ADRSST09ST02", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Int32)("IDX")
            AddColumns()
            CreateChildTables()
            ' Links this table's PKEY to the child's REFPKEY. That pairing is the same one
            ' VGARTANSPGRP_Row relies on when it searches the child index by Me.PKEY.
            CreateRelation("ADRSST09ST02_VGARTANSPGRP", Columns.Column("PKEY"), Column("VGARTANSPGRP", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns a copy built on the parameterless constructor, so the copy starts from the six
        ''' columns only, before InitClone is applied.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ADRSST09ST02Table())
        End Function

        ''' <summary>
        ''' Shared by both constructors, so the column set and order stay identical between a table
        ''' and its clone.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
        End Sub

        ''' <summary>
        ''' The child table is constructed with Me as its parent and no reference is kept here.
        ''' Later code reaches it by the name VGARTANSPGRP. Being Overridable, a derived table can
        ''' change this step, but the relation in the constructor still expects a child table with
        ''' that name.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim childTable As New ADRSST09ST02View.VGARTANSPGRPTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses a view constructor from the runtime type of parentRow. A Nothing row gives a
        ''' view over the whole table. For example, an ADRSST09RowView parent takes the second
        ''' branch and the overload accepting ADRSST09View.ADRSST09RowView. Any other row type falls
        ''' through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New ADRSST09ST02View(Me)
            End If
            If TypeOf parentRow Is ADRSST09View.ADRSST09RowView Then
                Return New ADRSST09ST02View(CType(parentRow, ADRSST09View.ADRSST09RowView), parentRelation)
            End If
            If TypeOf parentRow Is ADRSST09View.ADRSST09Table.ADRSST09Row Then
                Return New ADRSST09ST02View(CType(parentRow, ADRSST09View.ADRSST09Table.ADRSST09Row), parentRelation)
            End If
            If TypeOf parentRow Is ADRSST09ST02RowView Then
                Return New ADRSST09ST02View(CType(parentRow, ADRSST09ST02RowView), parentRelation)
            End If
            If TypeOf parentRow Is ADRSST09ST02Table.ADRSST09ST02Row Then
                Return New ADRSST09ST02View(CType(parentRow, ADRSST09ST02Table.ADRSST09ST02Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Gives every new row a primary key value before the caller touches it by copying the
        ''' row's RowIdentifier into the key column. That value can be overwritten later, as
        ''' VGARTANSPGRP_Row does for child rows.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates and keys a row but does not add it to the table. VGARTANSPGRP_Row shows the
        ''' separate AddRow call that has to follow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSST09ST02Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(ADRSST09ST02Row)
            End Get
        End Property

        ''' <summary>
        ''' Returns a fixed enum value, the same for every instance of this table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.LIPMassendaten_Haupt
            End Get
        End Property


        ''' <summary>
        ''' Each accessor casts _container to ADRSST09ST02Table on every call, so a row only works
        ''' while it belongs to a table of that type.
        ''' </summary>
        Public Class ADRSST09ST02Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ADRSST09ST02Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' VGARTANSPGRP_Row finds the child row by this value. If PKEY changes after a child
            ''' row exists, that child's REFPKEY no longer matches, and the next access creates a
            ''' second child row.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container, ADRSST09ST02Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSST09ST02Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER() As String
                Get
                    Return Me.Get(CType(_container, ADRSST09ST02Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSST09ST02Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER() As String
                Get
                    Return Me.Get(CType(_container, ADRSST09ST02Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSST09ST02Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, ADRSST09ST02Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSST09ST02Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return Me.Get(CType(_container, ADRSST09ST02Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRSST09ST02Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX() As Int32
                Get
                    Return Me.Get(CType(_container, ADRSST09ST02Table).IDXColumn)
                End Get
                Set(ByVal value As Int32)
                    Me.Set(CType(_container, ADRSST09ST02Table).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Get-or-create. It looks up child rows whose REFPKEY equals this row's PKEY and
            ''' returns the first one. Only when there is none does it create, key and add a new
            ''' child row, so even reading this property can add a row to the child table. When
            ''' several child rows match, only rows(0) is ever used.
            ''' </summary>
            Public ReadOnly Property VGARTANSPGRP_Row() As ADRSST09ST02View.VGARTANSPGRPTable.VGARTANSPGRPRow
                Get
                    Dim t As ADRSST09ST02View.VGARTANSPGRPTable = CType(GetSafeChildTableProperties("VGARTANSPGRP"), ADRSST09ST02View.VGARTANSPGRPTable)
                    ' The index on REFPKEY comes from the child table's IndexContainer, so the
                    ' lookup does not scan the rows one by one in this code.
                    Dim ix As ModelIndex = t.IndexContainer.GetIndex(t.REFPKEYColumn)
                    Dim rows As ModelRowCollection = ix.Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        Return CType(rows(0), ADRSST09ST02View.VGARTANSPGRPTable.VGARTANSPGRPRow)
                    End If
                    ' NewRow has already set the new row's key to its RowIdentifier through
                    ' InitRow. The next line replaces that key.
                    Dim row As ADRSST09ST02View.VGARTANSPGRPTable.VGARTANSPGRPRow = CType(t.NewRow, ADRSST09ST02View.VGARTANSPGRPTable.VGARTANSPGRPRow)
                    ' The "N" format gives 32 hexadecimal digits with no hyphens or braces.
                    row.PKEY = System.Guid.NewGuid.ToString("N")
                    ' Setting REFPKEY before AddRow means the row is indexed under this parent, so
                    ' the next access finds it instead of creating another.
                    row.REFPKEY = Me.PKEY
                    t.AddRow(row)
                    Return row
                End Get
            End Property


            ''' <summary>
            ''' Reads and writes through the child row, creating it on first use. The getter returns
            ''' VALUEDB. The setter acts only when the new value differs by
            ''' CommonFunctions.Compare.String. For example, if VALUEDB is "A", setting "A" changes
            ''' nothing and keeps VALUE1 to VALUE5. Setting "B" writes "B" to both VALUEDB and VALUE
            ''' and sets VALUE1 to VALUE5 to Nothing. VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM
            ''' are left as they were.
            ''' </summary>
            Public Property VGARTANSPGRP() As String
                Get
                    Return VGARTANSPGRP_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' With evaluates VGARTANSPGRP_Row once, so every assignment in the block goes
                    ' to the same child row.
                    With VGARTANSPGRP_Row
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                            .VALUE4 = Nothing
                            .VALUE5 = Nothing
                        End If
                    End With
                End Set
            End Property


            ''' <summary>
            ''' Returns the child row's VALUE. The VGARTANSPGRP setter keeps it equal to VALUEDB, so
            ''' the two differ only when VALUE is written some other way.
            ''' </summary>
            Public ReadOnly Property VGARTANSPGRP_DESC() As String
                Get
                    Return VGARTANSPGRP_Row.VALUE
                End Get
            End Property
        End Class
    End Class


    ''' <summary>
    ''' Holds the child rows that VGARTANSPGRP_Row finds or creates, one group per parent PKEY
    ''' through REFPKEY. Unlike the parent table, neither constructor builds child tables or
    ''' relations.
    ''' </summary>
    Public Class VGARTANSPGRPTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' PKEY is the only column marked as primary key. REFPKEY holds the parent's PKEY, and
        ''' VALUE through VALUE5 are all strings.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Int32)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)
        Public ReadOnly VALUE3Column As ModelColumn(Of String)
        Public ReadOnly VALUE4Column As ModelColumn(Of String)
        Public ReadOnly VALUE5Column As ModelColumn(Of String)


        ''' <summary>
        ''' Used by Clone. Apart from taking no parent table, it builds the same columns as the
        ''' public constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("VGARTANSPGRP")
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Int32)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ModelColumn(Of String)("VALUE1")
            VALUE2Column = New ModelColumn(Of String)("VALUE2")
            VALUE3Column = New ModelColumn(Of String)("VALUE3")
            VALUE4Column = New ModelColumn(Of String)("VALUE4")
            VALUE5Column = New ModelColumn(Of String)("VALUE5")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from ADRSST09ST02Table.CreateChildTables with that table as parentTable.
        ''' </summary>
        Public Sub New(ByVal parentTable As ADRSST09ST02View.ADRSST09ST02Table)
            MyBase.New("VGARTANSPGRP", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Int32)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ModelColumn(Of String)("VALUE1")
            VALUE2Column = New ModelColumn(Of String)("VALUE2")
            VALUE3Column = New ModelColumn(Of String)("VALUE3")
            VALUE4Column = New ModelColumn(Of String)("VALUE4")
            VALUE5Column = New ModelColumn(Of String)("VALUE5")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Built on the parameterless constructor, so the clone has no parent table passed to
        ''' MyBase.New.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New VGARTANSPGRPTable())
        End Function

        ''' <summary>
        ''' VALUE1 to VALUE5 each get a ColFunction entry in ExtendedProperties right after being
        ''' added; the other columns get none. These are exactly the five columns that the parent
        ''' row's VGARTANSPGRP setter clears when VALUEDB changes.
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
            VALUE1Column.ExtendedProperties("ColFunction") = "Rela"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "RelaText"
            Columns.Add(VALUE3Column)
            VALUE3Column.ExtendedProperties("ColFunction") = "SHOWORIGIN"
            Columns.Add(VALUE4Column)
            VALUE4Column.ExtendedProperties("ColFunction") = "SHOWVORGUNTERBEZ"
            Columns.Add(VALUE5Column)
            VALUE5Column.ExtendedProperties("ColFunction") = "SHOWBEZEICHNUNG"
        End Sub

        ''' <summary>
        ''' Keys each new child row with its RowIdentifier. VGARTANSPGRP_Row then overwrites that
        ''' key with a GUID string.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Like the parent table's NewRow, this does not add the row; callers must call AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New VGARTANSPGRPRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(VGARTANSPGRPRow)
            End Get
        End Property

        ''' <summary>
        ''' Returns a fixed enum value, different from the one the parent table reports.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.LIPMassendaten_ADRS_Dat_ANSP_PFG
            End Get
        End Property


        ''' <summary>
        ''' Typed accessors that cast _container to VGARTANSPGRPTable on each call, so the row must
        ''' belong to a table of that type.
        ''' </summary>
        Public Class VGARTANSPGRPRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As VGARTANSPGRPTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container, VGARTANSPGRPTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VGARTANSPGRPTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Must equal the PKEY of the parent row for VGARTANSPGRP_Row to find this row through
            ''' the REFPKEY index.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, VGARTANSPGRPTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VGARTANSPGRPTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Int32
                Get
                    Return Me.Get(CType(_container, VGARTANSPGRPTable).IDXColumn)
                End Get
                Set(ByVal value As Int32)
                    Me.Set(CType(_container, VGARTANSPGRPTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent's VGARTANSPGRP_DESC reads this, and the parent's VGARTANSPGRP setter
            ''' writes it together with VALUEDB.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(_container, VGARTANSPGRPTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VGARTANSPGRPTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, VGARTANSPGRPTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VGARTANSPGRPTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, VGARTANSPGRPTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VGARTANSPGRPTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, VGARTANSPGRPTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VGARTANSPGRPTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The value the parent's VGARTANSPGRP getter returns and its setter compares against
            ''' before changing anything.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, VGARTANSPGRPTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VGARTANSPGRPTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Set to Nothing by the parent's VGARTANSPGRP setter whenever VALUEDB changes, as are
            ''' VALUE2 through VALUE5.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return Me.Get(CType(_container, VGARTANSPGRPTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VGARTANSPGRPTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2() As String
                Get
                    Return Me.Get(CType(_container, VGARTANSPGRPTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VGARTANSPGRPTable).VALUE2Column, value)
                End Set
            End Property

            Public Property VALUE3() As String
                Get
                    Return Me.Get(CType(_container, VGARTANSPGRPTable).VALUE3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VGARTANSPGRPTable).VALUE3Column, value)
                End Set
            End Property

            Public Property VALUE4() As String
                Get
                    Return Me.Get(CType(_container, VGARTANSPGRPTable).VALUE4Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VGARTANSPGRPTable).VALUE4Column, value)
                End Set
            End Property

            Public Property VALUE5() As String
                Get
                    Return Me.Get(CType(_container, VGARTANSPGRPTable).VALUE5Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, VGARTANSPGRPTable).VALUE5Column, value)
                End Set
            End Property
        End Class
    End Class


    Partial Public Class ADRSST09ST02RowView
        Inherits ModelRowView

        ''' <summary>
        ''' The display name matches the row property VGARTANSPGRP_DESC, which reads the same VALUE
        ''' column. Reads and writes go through the base Get and Set with the view column, whose
        ''' source is the VGARTANSPGRP table's VALUEColumn.
        ''' </summary>
        <DisplayName("VGARTANSPGRP_DESC")>
        Public Property VGARTANSPGRP_VALUE() As String
            Get
                Return MyBase.Get(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUEColumn)
            End Get
            Set(ByVal value As String)
                MyBase.Set(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Backed by the child table's VALUEFIC column through the view column built in
        ''' CreateColumns. The VGARTANSPGRP setter never changes this value.
        ''' </summary>
        <DisplayName("VGARTANSPGRP_VALUEFIC")>
        Public Property VGARTANSPGRP_VALUEFIC() As String
            Get
                Return MyBase.Get(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                MyBase.Set(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUEFICColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Backed by the child table's VALUEQMODE column, one of the three value columns the
        ''' VGARTANSPGRP setter leaves untouched.
        ''' </summary>
        <DisplayName("VGARTANSPGRP_VALUEQMODE")>
        Public Property VGARTANSPGRP_VALUEQMODE() As String
            Get
                Return MyBase.Get(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                MyBase.Set(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Backed by the child table's VALUEINFOCONDPARAM column. Like VALUEFIC and VALUEQMODE, it
        ''' keeps its value when VGARTANSPGRP changes.
        ''' </summary>
        <DisplayName("VGARTANSPGRP_VALUEINFOCONDPARAM")>
        Public Property VGARTANSPGRP_VALUEINFOCONDPARAM() As String
            Get
                Return MyBase.Get(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                MyBase.Set(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The display name matches the row property VGARTANSPGRP, which reads the same VALUEDB
        ''' column. This setter goes through the base Set and does not itself clear VALUE1 to VALUE5
        ''' or copy the value to VALUE, as the row's VGARTANSPGRP setter does.
        ''' </summary>
        <DisplayName("VGARTANSPGRP")>
        Public Property VGARTANSPGRP_VALUEDB() As String
            Get
                Return MyBase.Get(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                MyBase.Set(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Backed by the child column tagged ColFunction Rela. The row's VGARTANSPGRP setter resets
        ''' it to Nothing when VALUEDB changes.
        ''' </summary>
        <DisplayName("VGARTANSPGRP_VALUE1")>
        Public Property VGARTANSPGRP_VALUE1() As String
            Get
                Return MyBase.Get(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUE1Column)
            End Get
            Set(ByVal value As String)
                MyBase.Set(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUE1Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Backed by the child column tagged ColFunction RelaText, and cleared together with VALUE1
        ''' when VALUEDB changes through the row's VGARTANSPGRP setter.
        ''' </summary>
        <DisplayName("VGARTANSPGRP_VALUE2")>
        Public Property VGARTANSPGRP_VALUE2() As String
            Get
                Return MyBase.Get(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUE2Column)
            End Get
            Set(ByVal value As String)
                MyBase.Set(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUE2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Backed by the child column tagged ColFunction SHOWORIGIN, and cleared with the other
        ''' numbered value columns when VALUEDB changes.
        ''' </summary>
        <DisplayName("VGARTANSPGRP_VALUE3")>
        Public Property VGARTANSPGRP_VALUE3() As String
            Get
                Return MyBase.Get(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUE3Column)
            End Get
            Set(ByVal value As String)
                MyBase.Set(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUE3Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Backed by the child column tagged ColFunction SHOWVORGUNTERBEZ, and cleared with the
        ''' other numbered value columns when VALUEDB changes.
        ''' </summary>
        <DisplayName("VGARTANSPGRP_VALUE4")>
        Public Property VGARTANSPGRP_VALUE4() As String
            Get
                Return MyBase.Get(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUE4Column)
            End Get
            Set(ByVal value As String)
                MyBase.Set(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUE4Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Backed by the child column tagged ColFunction SHOWBEZEICHNUNG, the last of the five
        ''' columns the row's VGARTANSPGRP setter clears.
        ''' </summary>
        <DisplayName("VGARTANSPGRP_VALUE5")>
        Public Property VGARTANSPGRP_VALUE5() As String
            Get
                Return MyBase.Get(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUE5Column)
            End Get
            Set(ByVal value As String)
                MyBase.Set(CType(_container, ADRSST09ST02View).VGARTANSPGRP_VALUE5Column, value)
            End Set
        End Property
    End Class
End Class
End Namespace
