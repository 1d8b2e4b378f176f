' Defines a data view over the AKTEST09 table, which sits below the AKTE table and owns two child
' tables, AKTEST09ST02 and AKTEST09ST01, linked by their REFPKEY to this table's PKEY. The nested
' AKTEST09Table declares ten columns. When built with a parent table it also creates its child
' tables and the two relations, and its CreateView picks the view constructor that matches the
' parent row type. The outer view exposes four of those columns under prefixed names through
' ModelColumn wrappers built in CreateColumns. It wraps each table row in an AKTEST09RowView whose
' properties read and write through those wrappers, while AKTEST09Row reaches its child rows
' through an index on the child's REFPKEY.
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports PatConstants
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.AKTE
Partial Public Class AKTEST09View
    Inherits ObroFen.Data.Specialized.ModelView
    
    ''' <summary>
    ''' Backing fields for the view columns; they stay Nothing until CreateColumns runs, so the
    ''' matching read-only properties return Nothing before that.
    ''' </summary>
    Protected _AKTEST09_ANZAHLKLASSENColumn As ModelColumn(Of Integer, Integer)
    Protected _AKTEST09_BEMERKUNGColumn As ModelColumn(Of [String], [String])
    Protected _AKTEST09_ANZAHLMANUELLColumn As ModelColumn(Of Int16, Int16)
    Protected _AKTEST09_KLASSENNATIONALColumn As ModelColumn(Of Int16, Int16)

    ''' <summary>
    ''' Builds a view over the whole table with no parent row; CreateView uses it when parentRow is
    ''' Nothing.
    ''' </summary>
    Public Sub New(mt As AKTEST09Table)
        MyBase.New("AKTE_AKTEST09", mt)
    End Sub
    
    ' Constructor for table row views.
    Public Sub New(parentRow As AKTEView.AKTERowView, relation As ModelRelation)
        MyBase.New("AKTE_AKTEST09", parentRow, relation)
    End Sub
    
    ''' <summary>
    ''' The parent-row constructors differ only in the parent's type: an AKTE row view, an AKTE
    ''' table row, an AKTEST09 row view or an AKTEST09 table row. Each passes the same view name,
    ''' and CreateView chooses among them by the run-time type of the parent.
    ''' </summary>
    Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ModelRelation)
        MyBase.New("AKTE_AKTEST09", parentRow, relation)
    End Sub
    
    Public Sub New(parentRow As AKTEST09RowView, relation As ModelRelation)
        MyBase.New("AKTE_AKTEST09", parentRow, relation)
    End Sub
    
    Public Sub New(parentRow As AKTEST09Table.AKTEST09Row, relation As ModelRelation)
        MyBase.New("AKTE_AKTEST09", parentRow, relation)
    End Sub
    
    ''' <summary>
    ''' Looks up this view's AKTEST09 table by name and binds each view column to the table column
    ''' of the same field, with the AKTEST09_ prefix on the view name. CType throws
    ''' InvalidCastException if that entry is not an AKTEST09Table. The trailing argument is 0 for
    ''' the three numeric columns and Nothing for the text column.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim t = CType(Tables("AKTEST09"), AKTEST09Table)
        _AKTEST09_ANZAHLKLASSENColumn = New ModelColumn(Of Integer, Integer)("AKTEST09_ANZAHLKLASSEN", t.ANZAHLKLASSENColumn, Nothing, 0)
        ' Only four of the table's ten columns are added here; PKEY, REFPKEY, REFPKEYMAIN, IDX and
        ' the two USERDAT columns are left to the inner table row.
        Columns.Add(_AKTEST09_ANZAHLKLASSENColumn)
        _AKTEST09_BEMERKUNGColumn = New ModelColumn(Of [String], [String])("AKTEST09_BEMERKUNG", t.BEMERKUNGColumn, Nothing, Nothing)
        Columns.Add(_AKTEST09_BEMERKUNGColumn)
        _AKTEST09_ANZAHLMANUELLColumn = New ModelColumn(Of Int16, Int16)("AKTEST09_ANZAHLMANUELL", t.ANZAHLMANUELLColumn, Nothing, 0)
        Columns.Add(_AKTEST09_ANZAHLMANUELLColumn)
        _AKTEST09_KLASSENNATIONALColumn = New ModelColumn(Of Int16, Int16)("AKTEST09_KLASSENNATIONAL", t.KLASSENNATIONALColumn, Nothing, 0)
        Columns.Add(_AKTEST09_KLASSENNATIONALColumn)
    End Sub

    ''' <summary>
    ''' Read-only accessors for the view columns; AKTEST09RowView uses them to read and write its
    ''' values.
    ''' </summary>
    Public ReadOnly Property AKTEST09_ANZAHLKLASSENColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _AKTEST09_ANZAHLKLASSENColumn
        End Get
    End Property
    Public ReadOnly Property AKTEST09_BEMERKUNGColumn As ModelColumn(Of [String], [String])
        Get
            Return _AKTEST09_BEMERKUNGColumn
        End Get
    End Property
    Public ReadOnly Property AKTEST09_ANZAHLMANUELLColumn As ModelColumn(Of Int16, Int16)
        Get
            Return _AKTEST09_ANZAHLMANUELLColumn
        End Get
    End Property
    Public ReadOnly Property AKTEST09_KLASSENNATIONALColumn As ModelColumn(Of Int16, Int16)
        Get
            Return _AKTEST09_KLASSENNATIONALColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in a row view tied to this view; the cast requires the inner row to be an
    ''' AKTEST09Row, otherwise it throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New AKTEST09RowView(Me, CType(innerRow, AKTEST09Table.AKTEST09Row))
    End Function
    
    ''' <summary>
    ''' Reports the row view type, matching what NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(AKTEST09RowView)
        End Get
    End Property
    
    ''' <summary>
    ''' Table holding the AKTEST09 records; its PKEY is the primary key and is also the key that the
    ''' child tables AKTEST09ST02 and AKTEST09ST01 reference through their REFPKEY.
    ''' </summary>
    Public Class AKTEST09Table
        Inherits ObroFen.Data.Specialized.ModelTable
        
        ''' <summary>
        ''' The row properties and the view's CreateColumns use these column objects as keys, so
        ''' each must be the same instance that AddColumns registers.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of [String])
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of [String])
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of [String])
        Public ReadOnly REFPKEYColumn As ModelColumn(Of [String])
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of [String])
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly ANZAHLKLASSENColumn As ModelColumn(Of Integer)
        Public ReadOnly BEMERKUNGColumn As ModelColumn(Of [String])
        Public ReadOnly ANZAHLMANUELLColumn As ModelColumn(Of Int16)
        Public ReadOnly KLASSENNATIONALColumn As ModelColumn(Of Int16)
        
        ''' <summary>
        ''' Parameterless constructor used by Clone; it registers the columns but creates no child
        ''' tables and no relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKTEST09")
            PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of [String])("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New ModelColumn(Of [String])("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ModelColumn(Of [String])("REFPKEYMAIN", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            ANZAHLKLASSENColumn = New ModelColumn(Of Integer)("ANZAHLKLASSEN", Nothing)
            BEMERKUNGColumn = New ModelColumn(Of [String])("BEMERKUNG", Nothing)
            ANZAHLMANUELLColumn = New ModelColumn(Of Int16)("ANZAHLMANUELL", Nothing)
            KLASSENNATIONALColumn = New ModelColumn(Of Int16)("KLASSENNATIONAL", Nothing)
            ' AddColumns must run after every column field is assigned, since it adds the field
            ' values to Columns.
            AddColumns()
            InitClass()
        End Sub
        
        ''' <summary>
        ''' Constructor for a table attached to an AKTE parent table; besides the columns, it builds
        ''' the two child tables and links them.
        ''' </summary>
        Public Sub New(parentTable As AKTEView.AKTETable)
            MyBase.New("AKTEST09", parentTable)
            PKEYColumn = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of [String])("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New ModelColumn(Of [String])("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New ModelColumn(Of [String])("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ModelColumn(Of [String])("REFPKEYMAIN", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            ANZAHLKLASSENColumn = New ModelColumn(Of Integer)("ANZAHLKLASSEN", Nothing)
            BEMERKUNGColumn = New ModelColumn(Of [String])("BEMERKUNG", Nothing)
            ANZAHLMANUELLColumn = New ModelColumn(Of Int16)("ANZAHLMANUELL", Nothing)
            KLASSENNATIONALColumn = New ModelColumn(Of Int16)("KLASSENNATIONAL", Nothing)
            AddColumns()
            CreateChildTables()
            ' Each relation joins this table's PKEY to the child's REFPKEY. The lookups name the
            ' child tables, so CreateChildTables has to run first.
            CreateRelation("AKTEST09_AKTEST09ST02", Columns("PKEY"), Me("AKTEST09ST02", "REFPKEY"), True)
            CreateRelation("AKTEST09_AKTEST09ST01", Columns("PKEY"), Me("AKTEST09ST01", "REFPKEY"), True)
            InitClass()
        End Sub
        
        ''' <summary>
        ''' Hands InitClone a fresh table built through the parameterless constructor, so the object
        ''' passed in has no child tables or relations of its own.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New AKTEST09Table())
        End Function
        
        ''' <summary>
        ''' Registers all ten columns in a fixed order, primary key first; both constructors call
        ''' it.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(ANZAHLKLASSENColumn)
            Columns.Add(BEMERKUNGColumn)
            Columns.Add(ANZAHLMANUELLColumn)
            Columns.Add(KLASSENNATIONALColumn)
        End Sub
        
        ''' <summary>
        ''' Each child table receives Me as its parent; the parented constructor then looks these
        ''' tables up by name when it creates the relations.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' Creating table AKTEST09ST02
            Dim t_AKTEST09ST02 As New AKTEST09ST02View.AKTEST09ST02Table(Me)
            
            ' Creating table AKTEST09ST01
            Dim t_AKTEST09ST01 As New AKTEST09ST01View.AKTEST09ST01Table(Me)
        End Sub
        
        ''' <summary>
        ''' Chooses the view constructor from the run-time type of parentRow. Nothing gives a
        ''' whole-table view, each of the four known row types gives a child view for
        ''' parentRelation, and any other type falls through to the base implementation. The checks
        ''' run in order, so a type that matches two branches takes the first.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New AKTEST09View(Me)
            ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                Return New AKTEST09View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                Return New AKTEST09View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST09View.AKTEST09RowView Then
                Return New AKTEST09View(CType(parentRow, AKTEST09View.AKTEST09RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST09View.AKTEST09Table.AKTEST09Row Then
                Return New AKTEST09View(CType(parentRow, AKTEST09View.AKTEST09Table.AKTEST09Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        
        ''' <summary>
        ''' Sets each new row's primary key to its RowIdentifier, so rows from NewRow have a PKEY
        ''' before they are added.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        
        ''' <summary>
        ''' Creates a typed row bound to this table and passes it through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKTEST09Row(Me))
        End Function
        
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(AKTEST09Row)
            End Get
        End Property
        
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.JointTable
            End Get
        End Property
        
        ''' <summary>
        ''' Typed row; each property reads or writes through the matching column object of its
        ''' container table, so _container must be an AKTEST09Table.
        ''' </summary>
        Public Class AKTEST09Row
            Inherits ObroFen.Data.ModelRow
            
            Public Sub New(table As AKTEST09Table)
                MyBase.New(table)
            End Sub
            
            Public Property PKEY() As [String]
                Get
                    Return [Get](CType(_container, AKTEST09Table).PKEYColumn)
                End Get
                Set
                    [Set](CType(_container, AKTEST09Table).PKEYColumn, value)
                End Set
            End Property
            
            Public Property USERDATZUIDBER() As [String]
                Get
                    Return [Get](CType(_container, AKTEST09Table).USERDATZUIDBERColumn)
                End Get
                Set
                    [Set](CType(_container, AKTEST09Table).USERDATZUIDBERColumn, value)
                End Set
            End Property
            
            Public Property USERDATAENIDBER() As [String]
                Get
                    Return [Get](CType(_container, AKTEST09Table).USERDATAENIDBERColumn)
                End Get
                Set
                    [Set](CType(_container, AKTEST09Table).USERDATAENIDBERColumn, value)
                End Set
            End Property
            
            Public Property REFPKEY() As [String]
                Get
                    Return [Get](CType(_container, AKTEST09Table).REFPKEYColumn)
                End Get
                Set
                    [Set](CType(_container, AKTEST09Table).REFPKEYColumn, value)
                End Set
            End Property
            
            Public Property REFPKEYMAIN() As [String]
                Get
                    Return [Get](CType(_container, AKTEST09Table).REFPKEYMAINColumn)
                End Get
                Set
                    [Set](CType(_container, AKTEST09Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, AKTEST09Table).IDXColumn)
                End Get
                Set
                    [Set](CType(_container, AKTEST09Table).IDXColumn, value)
                End Set
            End Property
            
            Public Property ANZAHLKLASSEN() As Integer
                Get
                    Return [Get](CType(_container, AKTEST09Table).ANZAHLKLASSENColumn)
                End Get
                Set
                    [Set](CType(_container, AKTEST09Table).ANZAHLKLASSENColumn, value)
                End Set
            End Property
            
            Public Property BEMERKUNG() As [String]
                Get
                    Return [Get](CType(_container, AKTEST09Table).BEMERKUNGColumn)
                End Get
                Set
                    [Set](CType(_container, AKTEST09Table).BEMERKUNGColumn, value)
                End Set
            End Property
            
            Public Property ANZAHLMANUELL() As Int16
                Get
                    Return [Get](CType(_container, AKTEST09Table).ANZAHLMANUELLColumn)
                End Get
                Set
                    [Set](CType(_container, AKTEST09Table).ANZAHLMANUELLColumn, value)
                End Set
            End Property
            
            Public Property KLASSENNATIONAL() As Int16
                Get
                    Return [Get](CType(_container, AKTEST09Table).KLASSENNATIONALColumn)
                End Get
                Set
                    [Set](CType(_container, AKTEST09Table).KLASSENNATIONALColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' Default indexer: row(i) returns the i-th AKTEST09ST02 child, taken from the index on
            ''' the child's REFPKEY and keyed by this row's PKEY. If there are fewer children and
            ''' ensureRow is False, it returns Nothing; with ensureRow True, it appends new children
            ''' until index i exists.
            ''' </summary>
            Default Public ReadOnly Property AKTEST09ST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST09ST02View.AKTEST09ST02Table.AKTEST09ST02Row
                Get
                    Dim t As AKTEST09ST02View.AKTEST09ST02Table = CType(GetSafeChildTableProperties("AKTEST09ST02"), AKTEST09ST02View.AKTEST09ST02Table)
                    ' Children is the set of child rows whose REFPKEY equals this row's PKEY, in
                    ' the order the index yields them.
                    Dim Children As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                    If Children.Count > rowIndex Then
                        Return CType(Children(rowIndex), AKTEST09ST02View.AKTEST09ST02Table.AKTEST09ST02Row)
                    ElseIf ensureRow = True Then
                        Dim res As AKTEST09ST02View.AKTEST09ST02Table.AKTEST09ST02Row = Nothing
                        ' Each pass adds one child with a fresh GUID key in "N" form (32 hex
                        ' digits, no hyphens), this row's PKEY as REFPKEY, and an IDX equal to the
                        ' count before adding. Given that Children shows each added row, rowIndex
                        ' 2 with no children adds rows with IDX 0, 1 and 2 and returns the last.
                        Do
                            res = CType(t.NewRow(), AKTEST09ST02View.AKTEST09ST02Table.AKTEST09ST02Row)
                            res.PKEY = System.Guid.NewGuid.ToString("N")
                            res.REFPKEY = Me.PKEY
                            res.IDX = Children.Count
                            t.AddRow(res)
                        Loop Until Children.Count > rowIndex
                        ' The returned row is the last one added, which sits at rowIndex once the
                        ' loop ends.
                        Return res
                    End If
                    Return Nothing
                End Get
            End Property
            
            ''' <summary>
            ''' Lists all AKTEST09ST02 children of this row, found the same way as in the indexer
            ''' and typed for enumeration.
            ''' </summary>
            Public ReadOnly Property AKTEST09ST02_Rows() As IEnumerable(Of AKTEST09ST02View.AKTEST09ST02Table.AKTEST09ST02Row)
                Get
                    Dim t As AKTEST09ST02View.AKTEST09ST02Table = CType(GetSafeChildTableProperties("AKTEST09ST02"), AKTEST09ST02View.AKTEST09ST02Table)
                    Dim Children As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                    Return Children.AsEnumerable(Of AKTEST09ST02View.AKTEST09ST02Table.AKTEST09ST02Row)()
                End Get
            End Property
            
            ''' <summary>
            ''' Same lookup and fill logic as the default indexer, but for the AKTEST09ST01 child
            ''' table; since it is not the default property, it must be called by name.
            ''' </summary>
            Public ReadOnly Property AKTEST09ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row
                Get
                    Dim t As AKTEST09ST01View.AKTEST09ST01Table = CType(GetSafeChildTableProperties("AKTEST09ST01"), AKTEST09ST01View.AKTEST09ST01Table)
                    Dim Children As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                    If Children.Count > rowIndex Then
                        Return CType(Children(rowIndex), AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row)
                    ElseIf ensureRow = True Then
                        Dim res As AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row = Nothing
                        ' As above, new rows get a GUID key, this row's PKEY as REFPKEY, and
                        ' consecutive IDX values starting at the current child count.
                        Do
                            res = CType(t.NewRow(), AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row)
                            res.PKEY = System.Guid.NewGuid.ToString("N")
                            res.REFPKEY = Me.PKEY
                            res.IDX = Children.Count
                            t.AddRow(res)
                        Loop Until Children.Count > rowIndex
                        Return res
                    End If
                    Return Nothing
                End Get
            End Property
            
            ''' <summary>
            ''' Enumerates the AKTEST09ST01 children whose REFPKEY equals this row's PKEY.
            ''' </summary>
            Public ReadOnly Property AKTEST09ST01_Rows() As IEnumerable(Of AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row)
                Get
                    Dim t As AKTEST09ST01View.AKTEST09ST01Table = CType(GetSafeChildTableProperties("AKTEST09ST01"), AKTEST09ST01View.AKTEST09ST01Table)
                    Dim Children As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                    Return Children.AsEnumerable(Of AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row)()
                End Get
            End Property
        End Class
    End Class
    
    Partial Public Class AKTEST09RowView
        Inherits ModelRowView
        
        ''' <summary>
        ''' The DisplayName attribute gives component-model consumers, such as property grids and
        ''' data binding, the field name without the AKTEST09_ prefix. Each property goes through
        ''' the view column, which is bound to the table column.
        ''' </summary>
        <System.ComponentModel.DisplayName("ANZAHLKLASSEN")> _
        Public Property AKTEST09_ANZAHLKLASSEN() As Integer
            Get
                Return [Get](CType(_container, AKTEST09View).AKTEST09_ANZAHLKLASSENColumn)
            End Get
            Set
                [Set](CType(_container, AKTEST09View).AKTEST09_ANZAHLKLASSENColumn, value)
            End Set
        End Property
        
        <System.ComponentModel.DisplayName("BEMERKUNG")> _
        Public Property AKTEST09_BEMERKUNG() As [String]
            Get
                Return [Get](CType(_container, AKTEST09View).AKTEST09_BEMERKUNGColumn)
            End Get
            Set
                [Set](CType(_container, AKTEST09View).AKTEST09_BEMERKUNGColumn, value)
            End Set
        End Property
        
        <System.ComponentModel.DisplayName("ANZAHLMANUELL")> _
        Public Property AKTEST09_ANZAHLMANUELL() As Int16
            Get
                Return [Get](CType(_container, AKTEST09View).AKTEST09_ANZAHLMANUELLColumn)
            End Get
            Set
                [Set](CType(_container, AKTEST09View).AKTEST09_ANZAHLMANUELLColumn, value)
            End Set
        End Property
        
        <System.ComponentModel.DisplayName("KLASSENNATIONAL")> _
        Public Property AKTEST09_KLASSENNATIONAL() As Int16
            Get
                ' Reading casts _container to AKTEST09View, so the row view must belong to an
                ' AKTEST09View whose CreateColumns has already run; otherwise the column passed to
                ' Get is Nothing.
                Return [Get](CType(_container, AKTEST09View).AKTEST09_KLASSENNATIONALColumn)
            End Get
            Set
                [Set](CType(_container, AKTEST09View).AKTEST09_KLASSENNATIONALColumn, value)
            End Set
        End Property
    End Class
End Class
End Namespace
