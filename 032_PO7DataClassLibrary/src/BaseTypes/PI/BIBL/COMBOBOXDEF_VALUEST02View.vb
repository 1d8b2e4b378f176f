' Holds combo box item values and their colours in two layers: an inner table that owns the stored
' columns and rows, and a view that re-exposes those columns under prefixed names. The table
' builds its own columns, including hidden GUID row and parent identifiers and a row index. Each
' new row gets its primary key from its own row identifier. The view's CreateColumns fetches that
' table by name and wraps each table column in a view column, and its row views read and write
' through those view columns. The table's CreateView picks a view constructor from the runtime
' type of the parent row, so a view can sit under a COMBOBOXDEF row or under a row of this same
' type.
Imports ObroFen.Data
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data.Generic
Imports ObroFen.Utilities

Namespace BaseTypes.PI.BIBL

Public Class COMBOBOXDEF_VALUEST02View
    Inherits ObroFen.Data.Specialized.ModelView
    
    ''' <summary>
    ''' View-level columns filled by CreateColumns; they are Nothing until it has run, so the
    ''' properties below return Nothing before then.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn As ModelColumn(Of String, String)
    
    ''' <summary>
    ''' Root view directly over a table, used by CreateView when there is no parent row. Every
    ''' constructor passes the same view name, so the name does not tell root and child views apart.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02Table)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", mt)
    End Sub
    
    ''' <summary>
    ''' The four parent-row constructors differ only in the parent's static type. COMBOBOXDEF rows
    ''' and rows of this type itself, both view rows and table rows, are accepted, which lets value
    ''' rows nest under each other.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub
    
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub
    
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub
    
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub
    
    ''' <summary>
    ''' Looks up the table by the key COMBOBOXDEF_VALUEST02, the same name the table gives its base
    ''' constructor, so the two strings must stay in step.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        MyBase.CreateColumns
        Dim mt As COMBOBOXDEF_VALUEST02Table
        mt = CType(Me._tables.Value("COMBOBOXDEF_VALUEST02"),COMBOBOXDEF_VALUEST02Table)
        ' Each view column is named with the table name as a prefix and holds the table column it
        ' maps to; for example, COMBOBOXITEMCOLOR appears here as
        ' COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR.
        Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR", mt.COMBOBOXITEMCOLORColumn)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn)
        Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_COMBOBOXITEM", mt.COMBOBOXITEMColumn)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn)
    End Sub
    
    Public ReadOnly Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn() As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn
        End Get
    End Property
    
    Public ReadOnly Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn() As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn
        End Get
    End Property
    
    ''' <summary>
    ''' Wraps each inner table row in the typed row view, so the CType fails if the inner row is not
    ''' a COMBOBOXDEF_VALUEST02Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow,COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
    End Function
    
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(COMBOBOXDEF_VALUEST02RowView)
        End Get
    End Property
    
    ''' <summary>
    ''' Owns the stored columns; these public read-only fields are the same instances the view
    ''' columns wrap and the row properties read through.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST02Table
        Inherits ObroFen.Data.Specialized.ModelTable
        
        Public ReadOnly COMBOBOXITEMCOLORColumn As ModelColumn(Of String) = New ModelColumn(Of String)("COMBOBOXITEMCOLOR")
        
        Public ReadOnly COMBOBOXITEMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("COMBOBOXITEM")
        
        ''' <summary>
        ''' Both constructors run AddColumns and then InitClass, so a table made here for Clone gets
        ''' the same column set as one made with a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("COMBOBOXDEF_VALUEST02")
            Me.AddColumns
            Me.InitClass
        End Sub
        
        Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New("COMBOBOXDEF_VALUEST02", parentTable)
            Me.AddColumns
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' Hands a fresh, parentless table to InitClone; that table already has its columns from
        ''' the constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New COMBOBOXDEF_VALUEST02Table)
        End Function
        
        ''' <summary>
        ''' Adds the two data columns, each tagged with a ColFunction extended property equal to its
        ''' own name. It then adds three bookkeeping columns: a GUID row identifier marked as
        ''' primary key, a GUID parent row identifier, and an integer row index. Both GUID columns
        ''' are tagged IsGuidColumn through a lookup by table and column name.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.COMBOBOXITEMCOLORColumn)
            Me.COMBOBOXITEMCOLORColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEMCOLOR"
            Me.Columns.Add(Me.COMBOBOXITEMColumn)
            Me.COMBOBOXITEMColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEM"
            Me.Columns.Add(New GuidColumn("¤RowIdentifier") With {
                        .IsPKey = True})
            Me.Column("COMBOBOXDEF_VALUEST02", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
            Me.Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
            Me.Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
            Me.Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
        End Sub
        
        ''' <summary>
        ''' Tests the parent's runtime type in order: no parent gives a root view, then COMBOBOXDEF
        ''' row views, COMBOBOXDEF table rows, and this type's own row views and table rows. Any
        ''' other parent falls through to the base implementation. For example, passing a
        ''' COMBOBOXDEF_VALUEST02Row with its relation yields a child view under that value row.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New COMBOBOXDEF_VALUEST02View(Me)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                Return New COMBOBOXDEF_VALUEST02View(CType(parentRow,COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEF_VALUEST02View(CType(parentRow,COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
                Return New COMBOBOXDEF_VALUEST02View(CType(parentRow,COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
                Return New COMBOBOXDEF_VALUEST02View(CType(parentRow,COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        
        ''' <summary>
        ''' Copies the row's RowIdentifier into the primary key column, which AddColumns set to the
        ''' ¤RowIdentifier GUID column, so key and identifier start equal for every row made through
        ''' NewRow.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
        End Function
        
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST02Row)
            End Get
        End Property
        
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.CommonModelTable
            End Get
        End Property
        
        ''' <summary>
        ''' Typed row over the table: each property casts its container to this table type and reads
        ''' or writes the matching table column, so the DirectCast fails if the container is another
        ''' table type.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST02Row
            Inherits ObroFen.Data.ModelRow
            
            Public Sub New(ByVal table As COMBOBOXDEF_VALUEST02Table)
                MyBase.New(table)
            End Sub
            
            Public Property COMBOBOXITEMCOLOR() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container,COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMCOLORColumn)
                End Get
                Set
                    Me.[Set](Of String)(DirectCast(Me._container,COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMCOLORColumn, value)
                End Set
            End Property
            
            Public Property COMBOBOXITEM() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container,COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMColumn)
                End Get
                Set
                    Me.[Set](Of String)(DirectCast(Me._container,COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMColumn, value)
                End Set
            End Property
        End Class
    End Class
    
    Public Class COMBOBOXDEF_VALUEST02RowView
        Inherits ModelRowView
        
        ''' <summary>
        ''' Row view properties go through the view's prefixed columns, not the table columns, while
        ''' DisplayName shows the short table column name.
        ''' </summary>
        <System.ComponentModel.DisplayName("COMBOBOXITEMCOLOR")>  _
        Public Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR() As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container,COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn)
            End Get
            Set
                Me.[Set](Of String)(DirectCast(Me._container,COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn, value)
            End Set
        End Property
        
        <System.ComponentModel.DisplayName("COMBOBOXITEM")>  _
        Public Property COMBOBOXDEF_VALUEST02_COMBOBOXITEM() As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container,COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn)
            End Get
            Set
                Me.[Set](Of String)(DirectCast(Me._container,COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn, value)
            End Set
        End Property
    End Class
End Class
End Namespace
