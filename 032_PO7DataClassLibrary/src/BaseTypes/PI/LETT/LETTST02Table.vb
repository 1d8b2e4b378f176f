' Defines the schema of the main table "LETTST02" and its child table "CLASSID" as classes nested
' in the partial LETTST02View. Each has a typed row class whose properties read and write values
' through the owning table's column objects. The constructor that takes a parent builds and
' registers the columns, creates the child tables LETTST02ST01 and CLASSID, and links this table's
' PKEY to each child's REFPKEY. It then calls InitClass, while the parameterless constructor, used
' by Clone, stops after the columns. A LETTST02Row finds its children through the child table's
' REFPKEY index, keyed by its own PKEY, and its accessors add missing child rows with a fresh GUID
' key.
Option Explicit On
Option Strict On

Namespace BaseTypes.PI.LETT
Partial Public Class LETTST02View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Each constructor assigns all six column fields before AddColumns, because AddColumns
    ''' registers whatever the fields hold and the row properties later reach those same column
    ''' objects through these fields.
    ''' </summary>
    Public Class LETTST02Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region " Table "

        '
        'Columns 
        '
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only Integer column and is created with 0 where every string column gets
        ''' Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

        '
        'Constructor for schema if the parent table is unknown
        '
        Protected Sub New()
            ' Schema without a parent: only the six columns are built, with no child tables and no
            ' relations, so this is the bare form that Clone hands to InitClone.
            MyBase.New("LETTST02")
            'Initialize columns
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            '
            'Add columns
            '
            AddColumns()
            ' InitClass is called only after AddColumns, so all six columns are already in Columns
            ' when it runs.
            InitClass()
        End Sub

        '
        'Create schema for parent table
        '		
        Public Sub New(parentTable As LETTView.LETTTable)
            ' Registers the table under parentTable; the steps below keep a fixed order: columns
            ' first, then child tables, then relations that refer to both, then InitClass.
            MyBase.New("LETTST02", parentTable)
            'Initialize columns
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            '
            'Add columns
            '
            AddColumns()
            '
            'Create child tables
            '
            CreateChildTables()
            '
            'Create Relations
            '
            CreateRelation("LETTST02_LETTST02ST01", Me.Columns("PKEY"), Me.Column("LETTST02ST01", "REFPKEY"), True)
            ' Each relation pairs this table's PKEY with the REFPKEY of a child table found by
            ' name through Me.Column, so these calls come after CreateChildTables, which
            ' constructs LETTST02ST01 and CLASSID with Me as their parent.
            CreateRelation("LETTST02_CLASSID", Me.Columns("PKEY"), Me.Column("CLASSID", "REFPKEY"), True)

            InitClass()
        End Sub

        '
        'Clone Method
        '		
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy comes from the parameterless constructor, so it carries this table's
            ' columns but none of the child tables or relations the parented constructor adds;
            ' InitClone receives it and its result is returned.
            Return InitClone(New LETTST02View.LETTST02Table())
        End Function

        '
        'Add columns to the table
        '
        Protected Sub AddColumns()
            ' Registration order here sets the order of the columns in Columns: PKEY,
            ' USERDATZUIDBER, USERDATAENIDBER, REFPKEY, REFPKEYMAIN, IDX.
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
        End Sub

        '
        'Create Child Tables
        '
        Protected Overridable Sub CreateChildTables()
            '
            'Create table "LETTST02ST01"
            '
            Dim lettst02st01Table As New LETTST02ST01View.LETTST02ST01Table(Me)
            '
            'Create table "CLASSID"
            '
            Dim classidTable As New LETTST02View.CLASSIDTable(Me)
        End Sub

        '
        'Create table view
        '
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Picks the view constructor by the runtime type of parentRow: Nothing gives a
            ' top-level view over this table, while a LETT row or row view, or a LETTST02 row or
            ' row view, gives a view nested under that row through parentRelation.
            If parentRow Is Nothing Then Return New LETTST02View(Me)
            If TypeOf parentRow Is LETTView.LETTRowView Then Return New LETTST02View(DirectCast(parentRow, LETTView.LETTRowView), parentRelation)
            If TypeOf parentRow Is LETTView.LETTTable.LETTRow Then Return New LETTST02View(DirectCast(parentRow, LETTView.LETTTable.LETTRow), parentRelation)
            If TypeOf parentRow Is LETTST02View.LETTST02RowView Then Return New LETTST02View(DirectCast(parentRow, LETTST02View.LETTST02RowView), parentRelation)
            If TypeOf parentRow Is LETTST02Row Then Return New LETTST02View(DirectCast(parentRow, LETTST02Row), parentRelation)
            ' Any parent row of a type not matched above is left to the base class.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        '
        'InitRow
        '		
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Each new row starts with its RowIdentifier as primary key, so PKEY holds a value
            ' before any caller sets it; the child accessors in LETTST02Row overwrite this key
            ' with a GUID right away.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        '
        'NewRow
        '
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Creates a row bound to this table and keys it through InitRow, but does not add it;
            ' callers add it with AddRow, as the child accessors of LETTST02Row do.
            Return InitRow(New LETTST02View.LETTST02Table.LETTST02Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Reports the concrete row class that NewRow produces.
                Return GetType(LETTST02View.LETTST02Table.LETTST02Row)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Marks this as a main table; the CLASSID table below reports UTable instead.
                Return PatConstants.enumTableKind.MainTable
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Every property casts _container to LETTST02Table to reach its column objects, so
        ''' DirectCast throws InvalidCastException if the row belongs to a table of another type.
        ''' </summary>
        Public Class LETTST02Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As LETTST02View.LETTST02Table)
                MyBase.New(table)
            End Sub


            '
            'Column Properties
            '
            Public Property PKEY As String
                Get
                    ' PKEY is the key that child rows of LETTST02ST01 and CLASSID store in their
                    ' REFPKEY, so changing it after children exist makes the lookups below stop
                    ' finding them for this row.
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.LETTST02Table).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.LETTST02Table).PKEYColumn, value)
                End Set
            End Property
            Public Property USERDATZUIDBER As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.LETTST02Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.LETTST02Table).USERDATZUIDBERColumn, value)
                End Set
            End Property
            Public Property USERDATAENIDBER As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.LETTST02Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.LETTST02Table).USERDATAENIDBERColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.LETTST02Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.LETTST02Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.LETTST02Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.LETTST02Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    ' IDX is read and written as Integer, unlike the other five columns, which are
                    ' strings.
                    Return Me.Get(Of Integer)(DirectCast(_container, LETTST02View.LETTST02Table).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, LETTST02View.LETTST02Table).IDXColumn, value)
                End Set
            End Property

            'Begin of relations LETTST02ST01
            <System.Runtime.CompilerServices.IndexerName("LETTST02ST01_Row")> _
            Default Public ReadOnly Property LETTST02ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As LETTST02ST01View.LETTST02ST01Table.LETTST02ST01Row
                Get
                    ' Default indexer: fetches the LETTST02ST01 child table by name, takes the
                    ' child rows whose REFPKEY equals this row's PKEY from that table's REFPKEY
                    ' index, and returns the one at rowIndex.
                    Dim ct As LETTST02ST01View.LETTST02ST01Table = DirectCast(GetSafeChildTableProperties("LETTST02ST01"), LETTST02ST01View.LETTST02ST01Table)
                    ' cr is used without a Nothing check, so the index is relied on to return a
                    ' collection even for a PKEY that has no children.
                    Dim cr As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY)

                    ' A child already at rowIndex is returned as it is, whatever ensureRow says.
                    If cr.Count > rowIndex Then
                        Return DirectCast(cr(rowIndex), LETTST02ST01View.LETTST02ST01Table.LETTST02ST01Row)
                    ElseIf ensureRow Then
                        ' With ensureRow, rows are appended until position rowIndex exists, and
                        ' the last row added is returned.
                        Dim nr As LETTST02ST01View.LETTST02ST01Table.LETTST02ST01Row = Nothing
                        ' Worked case: with one existing child and rowIndex 3, the loop adds three
                        ' rows with IDX 1, 2 and 3 and stops when cr.Count reaches 4.
                        Do
                            nr = DirectCast(ct.NewRow(), LETTST02ST01View.LETTST02ST01Table.LETTST02ST01Row)
                            ' The "N" format gives 32 hexadecimal digits without hyphens; this
                            ' replaces the RowIdentifier key that InitRow set.
                            nr.PKEY = Guid.NewGuid().ToString("N"c)
                            ' Setting REFPKEY to this row's PKEY is what makes the new row count
                            ' as one of this row's children in the REFPKEY index.
                            nr.REFPKEY = PKEY
                            ' IDX takes the count before AddRow, which is the position the row
                            ' will occupy, for example 1 when one child already exists.
                            nr.IDX = cr.Count
                            ' The loop condition depends on cr growing with each AddRow; without
                            ' the add, cr.Count would never reach rowIndex + 1.
                            ct.AddRow(nr)
                        Loop While (cr.Count <= rowIndex)
                        Return nr
                    End If
                    ' An out-of-range rowIndex without ensureRow returns Nothing rather than
                    ' throwing.
                    Return Nothing
                End Get
            End Property
            ''' <summary>
            ''' Read-only enumeration of this row's LETTST02ST01 children from the same REFPKEY
            ''' index; unlike the indexer, it never creates rows.
            ''' </summary>
            Public ReadOnly Property LETTST02ST01_Rows As IEnumerable(Of LETTST02ST01View.LETTST02ST01Table.LETTST02ST01Row)
                Get
                    Dim ct As LETTST02ST01View.LETTST02ST01Table = DirectCast(GetSafeChildTableProperties("LETTST02ST01"), LETTST02ST01View.LETTST02ST01Table)
                    Dim cr As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY)
                    Return cr.AsEnumerable(Of LETTST02ST01View.LETTST02ST01Table.LETTST02ST01Row)
                End Get
            End Property
            'End of relations LETTST02ST01

            'Begin of relations CLASSID
            Public ReadOnly Property CLASSID_Row As LETTST02View.CLASSIDTable.CLASSIDRow
                Get
                    ' Single-valued child: reading this property creates and adds a CLASSID row
                    ' when none exists, so even a plain read of CLASSID or CLASSID_DESC can add a
                    ' row to the child table.
                    Dim ct As LETTST02View.CLASSIDTable = DirectCast(GetSafeChildTableProperties("CLASSID"), LETTST02View.CLASSIDTable)
                    Dim cr As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY)

                    ' Only the first matching row is used; any further CLASSID rows with the same
                    ' REFPKEY are ignored here.
                    If cr.Count <> 0 Then
                        Return DirectCast(cr(0), LETTST02View.CLASSIDTable.CLASSIDRow)
                    Else
                        ' The new row gets a GUID key and this row's PKEY as REFPKEY; IDX is not
                        ' set here, unlike in the ensureRow path of LETTST02ST01_Row.
                        Dim nr As LETTST02View.CLASSIDTable.CLASSIDRow = DirectCast(ct.NewRow(), LETTST02View.CLASSIDTable.CLASSIDRow)
                        nr.PKEY = Guid.NewGuid().ToString("N"c)
                        nr.REFPKEY = PKEY
                        ct.AddRow(nr)
                        Return nr
                    End If
                End Get
            End Property
            Public Property CLASSID As String
                Get
                    ' The stored code is VALUEDB of the CLASSID row, which is created on demand.
                    Return CLASSID_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With CLASSID_Row
                        ' Work happens only when Compare.String reports that the stored and new
                        ' values differ, so assigning the current value leaves VALUE1 to VALUE7
                        ' untouched.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            ' Worked case: with "A" stored and "B" assigned, VALUEDB and VALUE
                            ' both become "B" and VALUE1 to VALUE7 become Nothing, while VALUEFIC,
                            ' VALUEQMODE and VALUEINFOCONDPARAM keep their old contents.
                            .VALUEDB = value
                            .VALUE = value
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                            .VALUE4 = Nothing
                            .VALUE5 = Nothing
                            .VALUE6 = Nothing
                            .VALUE7 = Nothing
                        End If
                    End With

                End Set
            End Property
            Public ReadOnly Property CLASSID_DESC As String
                Get
                    ' Returns VALUE, which the CLASSID setter makes equal to VALUEDB; it differs
                    ' from CLASSID only if VALUE is changed on the CLASSID row directly.
                    Return CLASSID_Row.VALUE
                End Get
            End Property
            'End of relations CLASSID

        End Class

    End Class

    ''' <summary>
    ''' Child table "CLASSID", reported as UTable, from which LETTST02Row reads only the first row
    ''' per PKEY; it builds fifteen columns but creates no child tables or relations of its own.
    ''' </summary>
    Public Class CLASSIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region " UTable"

        '
        'Columns 
        '
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' VALUEDB is the column that LETTST02Row.CLASSID reads and writes; the setter copies each
        ''' new value into VALUE as well.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' VALUE1 to VALUE7 are cleared together by the CLASSID setter whenever the stored code
        ''' changes.
        ''' </summary>
        Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE6Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE7Column As ObroFen.Data.Generic.ModelColumn(Of String)

        '
        'Constructor for schema if the parent table is unknown
        '
        Protected Sub New()
            ' Parameterless schema used by Clone; apart from passing no parent, it builds the same
            ' columns as the constructor below.
            MyBase.New("CLASSID")
            'Initialize columns
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
            VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
            VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
            VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)
            VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE6", Nothing)
            VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE7", Nothing)
            '
            'Add columns
            '
            AddColumns()
            InitClass()
        End Sub

        '
        'Constructor for schema if the parent table is known
        '		
        Public Sub New(parentTable As LETTST02View.LETTST02Table)
            ' Called from LETTST02Table.CreateChildTables with that table as parent, which lets
            ' the parent's CLASSID relation find the REFPKEY column here.
            MyBase.New("CLASSID", parentTable)
            'Initialize columns
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
            VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
            VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
            VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)
            VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE6", Nothing)
            VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE7", Nothing)
            '
            'Add columns
            '
            AddColumns()
            ' InitClass follows AddColumns, as in LETTST02Table.
            InitClass()
        End Sub

        '
        'Clone method
        '	
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy starts from the parameterless constructor, which passes no parent table to
            ' the base.
            Return InitClone(New LETTST02View.CLASSIDTable())
        End Function

        '
        'Add columns to the table
        '
        Protected Sub AddColumns()
            ' Columns are registered in declaration order: keys and IDX first, then the value
            ' columns.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
            Columns.Add(VALUE1Column)
            Columns.Add(VALUE2Column)
            Columns.Add(VALUE3Column)
            Columns.Add(VALUE4Column)
            Columns.Add(VALUE5Column)
            Columns.Add(VALUE6Column)
            Columns.Add(VALUE7Column)
        End Sub

        '
        'InitRow
        '		
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' As in LETTST02Table, the primary key starts as RowIdentifier; CLASSID_Row then
            ' replaces it with a GUID.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        '
        'NewRow
        '		
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Creates and keys a row without adding it; LETTST02Row.CLASSID_Row adds it with
            ' AddRow.
            Return InitRow(New LETTST02View.CLASSIDTable.CLASSIDRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LETTST02View.CLASSIDTable.CLASSIDRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' UTable, in contrast to MainTable for LETTST02Table.
                Return PatConstants.enumTableKind.UTable
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Its properties cast _container to CLASSIDTable, so a row attached to another table type
        ''' throws InvalidCastException on access.
        ''' </summary>
        Public Class CLASSIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As LETTST02View.CLASSIDTable)
                MyBase.New(table)
            End Sub


            '
            'Column Properties
            '
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    ' REFPKEY holds the PKEY of the owning LETTST02 row and is the key of the
                    ' index that LETTST02Row searches.
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, LETTST02View.CLASSIDTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, LETTST02View.CLASSIDTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Read by LETTST02Row.CLASSID_DESC and set together with VALUEDB by
            ''' LETTST02Row.CLASSID.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Read and written by LETTST02Row.CLASSID.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Set to Nothing, along with VALUE2 to VALUE7, by LETTST02Row.CLASSID whenever the
            ''' stored code changes.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUE1Column, value)
                End Set
            End Property
            Public Property VALUE2 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUE2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUE2Column, value)
                End Set
            End Property
            Public Property VALUE3 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUE3Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUE3Column, value)
                End Set
            End Property
            Public Property VALUE4 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUE4Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUE4Column, value)
                End Set
            End Property
            Public Property VALUE5 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUE5Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUE5Column, value)
                End Set
            End Property
            Public Property VALUE6 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUE6Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUE6Column, value)
                End Set
            End Property
            Public Property VALUE7 As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUE7Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, LETTST02View.CLASSIDTable).VALUE7Column, value)
                End Set
            End Property

        End Class

    End Class

End Class
End Namespace
