' Defines a view over the LANDST01 table, a table of kind Dependant that hangs under the LAND
' table, and shows two of its eight stored columns (STATEID and STATEDESCRIPTION) under names that
' start with "LANDST01_". The nested LANDST01Table declares all eight columns, creates typed
' LANDST01Row objects with the primary key already filled in, and its CreateView picks the view
' constructor that matches the type of parent row it is given. The view's CreateColumns wraps the
' two table columns in ModelColumn objects. LANDST01RowView then reads and writes values through
' those wrappers, so its properties depend on the fields that CreateColumns fills.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common
Imports PatConstants

Namespace BaseTypes.PO.LAND
    
    Public Class LANDST01View
        Inherits ObroFen.Data.Specialized.ModelView
        
        ''' <summary>
        ''' Holds Nothing until CreateColumns assigns it, and so does the STATEID field below.
        ''' </summary>
        Protected _LANDST01_STATEDESCRIPTIONColumn As ModelColumn(Of String, String)
        
        Protected _LANDST01_STATEIDColumn As ModelColumn(Of String, String)
        
        ''' <summary>
        ''' Builds a view over the whole given table with no parent row. Every constructor passes
        ''' the same view name "LAND_LANDST01".
        ''' </summary>
        Public Sub New(ByVal mt As LANDST01Table)
                MyBase.New("LAND_LANDST01", mt)
        End Sub
        
        ''' <summary>
        ''' This overload and the three after it take a parent row and the relation that links it.
        ''' The parent may be a LAND row view, a LAND row, or a LANDST01 row view or row, so
        ''' LANDST01 can also be a child of itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As LANDView.LANDRowView, ByVal relation As ObroFen.Data.ModelRelation)
                MyBase.New("LAND_LANDST01", parentRow, relation)
        End Sub
        
        Public Sub New(ByVal parentRow As LANDView.LANDTable.LANDRow, ByVal relation As ObroFen.Data.ModelRelation)
                MyBase.New("LAND_LANDST01", parentRow, relation)
        End Sub
        
        Public Sub New(ByVal parentRow As LANDST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
                MyBase.New("LAND_LANDST01", parentRow, relation)
        End Sub
        
        Public Sub New(ByVal parentRow As LANDST01Table.LANDST01Row, ByVal relation As ObroFen.Data.ModelRelation)
                MyBase.New("LAND_LANDST01", parentRow, relation)
        End Sub
        
        ''' <summary>
        ''' Looks up the table under the key "LANDST01", which is the name LANDST01Table passes to
        ''' its base constructor. The CType throws InvalidCastException if that entry is not a
        ''' LANDST01Table. The description column is added before the ID column, so the view's
        ''' column order differs from the table's, where STATEID comes first.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim d As LANDST01Table
            d = CType(_tables.Value("LANDST01"),LANDST01Table)
            ' Each view column gets the prefixed name, for example "LANDST01_STATEDESCRIPTION",
            ' and is tied to the matching column object of the underlying table.
            _LANDST01_STATEDESCRIPTIONColumn = New ModelColumn(Of String, String)("LANDST01_STATEDESCRIPTION", d.STATEDESCRIPTIONColumn)
            Me.Columns.Add(_LANDST01_STATEDESCRIPTIONColumn)
            _LANDST01_STATEIDColumn = New ModelColumn(Of String, String)("LANDST01_STATEID", d.STATEIDColumn)
            Me.Columns.Add(_LANDST01_STATEIDColumn)
        End Sub
        
        ''' <summary>
        ''' Spaltenview des Elementes LANDST01_STATEDESCRIPTION
        ''' </summary>
        Public ReadOnly Property LANDST01_STATEDESCRIPTIONColumn As ModelColumn(Of String, String)
            Get
                Return Me._LANDST01_STATEDESCRIPTIONColumn
            End Get
        End Property
        
        ''' <summary>
        ''' Spaltenview des Elementes LANDST01_STATEID
        ''' </summary>
        Public ReadOnly Property LANDST01_STATEIDColumn As ModelColumn(Of String, String)
            Get
                Return Me._LANDST01_STATEIDColumn
            End Get
        End Property
        
        ''' <summary>
        ''' Wraps a table row in the typed row view. The row passed in must be a LANDST01Row, or the
        ''' CType throws.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New LANDST01RowView(Me,CType(innerRow,LANDST01Table.LANDST01Row))
        End Function
        
        ''' <summary>
        ''' Matches the type that NewRow creates, so code that asks for the row type gets
        ''' LANDST01RowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LANDST01RowView)
            End Get
        End Property
        
        ''' <summary>
        ''' Holds the full stored column set for LANDST01. PKEY is the only column flagged as
        ''' primary key, and IDX is the only Integer column.
        ''' </summary>
        Public Class LANDST01Table
            Inherits ObroFen.Data.Specialized.ModelTable
            
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            
            Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            
            Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            
            Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            
            Public ReadOnly STATEIDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            
            Public ReadOnly STATEDESCRIPTIONColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            
            ''' <summary>
            ''' This constructor has no parent table and is the one Clone uses.
            ''' </summary>
            Protected Sub New()
                    MyBase.New("LANDST01")
                    ' Every column is created with Nothing as its second argument. Only PKEY gets
                    ' IsPKey set to true.
                    PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY",Nothing) With {.IsPKey=true}
                    USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER",Nothing)
                    USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER",Nothing)
                    REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY",Nothing)
                    REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN",Nothing)
                    IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX",Nothing)
                    STATEIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("STATEID",Nothing)
                    STATEDESCRIPTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("STATEDESCRIPTION",Nothing)
                ' AddColumns adds the fields assigned just above, so it must run after all eight
                ' assignments, or it would add Nothing entries.
                AddColumns()
                InitClass()
            End Sub
            
            ''' <summary>
            ''' Links this table to the given LAND table as its parent. Apart from that, it sets up
            ''' the same eight columns as the protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As LANDView.LANDTable)
                    MyBase.New("LANDST01", parentTable)
                    PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY",Nothing) With {.IsPKey=true}
                    USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER",Nothing)
                    USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER",Nothing)
                    REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY",Nothing)
                    REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN",Nothing)
                    IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX",Nothing)
                    STATEIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("STATEID",Nothing)
                    STATEDESCRIPTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("STATEDESCRIPTION",Nothing)
                AddColumns()
                InitClass()
            End Sub
            
            ''' <summary>
            ''' Builds the copy through the parameterless constructor, so the clone gets new column
            ''' objects and no parent table, and then hands it to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New LANDST01Table)
            End Function
            
            ''' <summary>
            ''' This order sets the table's column order: PKEY, the two user-data columns, REFPKEY,
            ''' REFPKEYMAIN, IDX, STATEID and STATEDESCRIPTION.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(USERDATZUIDBERColumn)
                Me.Columns.Add(USERDATAENIDBERColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(REFPKEYMAINColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(STATEIDColumn)
                Me.Columns.Add(STATEDESCRIPTIONColumn)
            End Sub
            
            ''' <summary>
            ''' The checks go from no parent, to the two LAND row types, to the two LANDST01 row
            ''' types. For example, a LANDView.LANDTable.LANDRow parent reaches the constructor that
            ''' takes a LANDRow, and any other row type is passed to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation,ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                        ' With no parent row, parentRelation is ignored and the view covers this
                        ' whole table.
                        Return New LANDST01View(Me)
                    ElseIf TypeOf parentRow Is LANDView.LANDRowView Then
                        Return New LANDST01View(CType(parentRow,LANDView.LANDRowView),parentRelation)
                    ElseIf TypeOf parentRow Is LANDView.LANDTable.LANDRow Then
                        Return New LANDST01View(CType(parentRow,LANDView.LANDTable.LANDRow),parentRelation)
                    ElseIf TypeOf parentRow Is LANDST01View.LANDST01RowView Then
                        Return New LANDST01View(CType(parentRow,LANDST01View.LANDST01RowView),parentRelation)
                    ElseIf TypeOf parentRow Is LANDST01View.LANDST01Table.LANDST01Row Then
                        Return New LANDST01View(CType(parentRow,LANDST01Table.LANDST01Row),parentRelation)
                    Else
                        Return MyBase.CreateView(parentRelation,parentRow)
                End If
            End Function
            
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Stores the row's RowIdentifier in the primary key column, so each row made
                ' through NewRow has a key before any caller sets one.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            
            ''' <summary>
            ''' Routes every new typed row through InitRow, so PKEY is filled at creation.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New LANDST01Row(Me))
            End Function
            
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LANDST01Row)
                End Get
            End Property
            
            ''' <summary>
            ''' Reports this table as Dependant, which fits the constructor that requires a parent
            ''' LAND table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Dependant
                End Get
            End Property
            
            ''' <summary>
            ''' Each property casts _container to LANDST01Table and reads or writes the matching
            ''' column object. A row whose container is not a LANDST01Table throws
            ''' InvalidCastException on any property access.
            ''' </summary>
            Public Class LANDST01Row
                Inherits ObroFen.Data.ModelRow
                
                Public Sub New(ByVal table As LANDST01Table)
                        MyBase.New(table)
                End Sub
                
                Public Property PKEY As String
                    Get
                            Return Me.Get(CType(_container,LANDST01Table).PKEYColumn)
                    End Get
                    Set
                            Me.Set(CType(_container,LANDST01Table).PKEYColumn,value)
                    End Set
                End Property
                
                Public Property USERDATZUIDBER As String
                    Get
                            Return Me.Get(CType(_container,LANDST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set
                            Me.Set(CType(_container,LANDST01Table).USERDATZUIDBERColumn,value)
                    End Set
                End Property
                
                Public Property USERDATAENIDBER As String
                    Get
                            Return Me.Get(CType(_container,LANDST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set
                            Me.Set(CType(_container,LANDST01Table).USERDATAENIDBERColumn,value)
                    End Set
                End Property
                
                Public Property REFPKEY As String
                    Get
                            Return Me.Get(CType(_container,LANDST01Table).REFPKEYColumn)
                    End Get
                    Set
                            Me.Set(CType(_container,LANDST01Table).REFPKEYColumn,value)
                    End Set
                End Property
                
                Public Property REFPKEYMAIN As String
                    Get
                            Return Me.Get(CType(_container,LANDST01Table).REFPKEYMAINColumn)
                    End Get
                    Set
                            Me.Set(CType(_container,LANDST01Table).REFPKEYMAINColumn,value)
                    End Set
                End Property
                
                ''' <summary>
                ''' The only Integer-typed property; all the others are String.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                            Return Me.Get(CType(_container,LANDST01Table).IDXColumn)
                    End Get
                    Set
                            Me.Set(CType(_container,LANDST01Table).IDXColumn,value)
                    End Set
                End Property
                
                Public Property STATEID As String
                    Get
                            Return Me.Get(CType(_container,LANDST01Table).STATEIDColumn)
                    End Get
                    Set
                            Me.Set(CType(_container,LANDST01Table).STATEIDColumn,value)
                    End Set
                End Property
                
                Public Property STATEDESCRIPTION As String
                    Get
                            Return Me.Get(CType(_container,LANDST01Table).STATEDESCRIPTIONColumn)
                    End Get
                    Set
                            Me.Set(CType(_container,LANDST01Table).STATEDESCRIPTIONColumn,value)
                    End Set
                End Property
                
            End Class
            
        End Class
        
        Partial Public Class LANDST01RowView
            Inherits ObroFen.Data.ModelRowView
            
            ''' <summary>
            ''' The DisplayName shows the bare column name, for example "STATEDESCRIPTION", instead
            ''' of the prefixed property name.
            ''' </summary>
            <DisplayName("STATEDESCRIPTION")>  _
            Public Property LANDST01_STATEDESCRIPTION As String
                Get
                    ' Reads through the view's column wrapper rather than the table column. This
                    ' needs _container to be a LANDST01View whose CreateColumns has already filled
                    ' the field.
                    Return Me.Get(CType(_container,LANDST01View).LANDST01_STATEDESCRIPTIONColumn)
                End Get
                Set
                    Me.Set(CType(_container,LANDST01View).LANDST01_STATEDESCRIPTIONColumn,value)
                End Set
            End Property
            
            <DisplayName("STATEID")>  _
            Public Property LANDST01_STATEID As String
                Get
                    Return Me.Get(CType(_container,LANDST01View).LANDST01_STATEIDColumn)
                End Get
                Set
                    Me.Set(CType(_container,LANDST01View).LANDST01_STATEIDColumn,value)
                End Set
            End Property
            
        End Class
        
    End Class
    
End Namespace
