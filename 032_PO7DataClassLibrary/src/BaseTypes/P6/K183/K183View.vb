' Defines the K183 data model in three layers. K183Table holds the stored columns, and three child
' tables, PARENTPKEY, USERDATAENIDBER and USERDATZUIDBER, hold rows tied to a K183 row by copying
' its PKEY into REFPKEY. The document constructor links each child table to PKEY with a named
' relation. K183Row reads its own columns and reaches each child through a find-or-create lookup
' on REFPKEY, so reading a child-backed property can add a child row. K183View flattens K183Table
' and PARENTPKEYTable into prefixed view columns and wraps each table row in a K183RowView that
' reads through them.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Expressions
Imports ObroFen.Data.Specialized
Imports ObroFen.Common


Namespace BaseTypes.P6.K183
    
    ''' <summary>
    ''' View over the K183 table and its PARENTPKEY child. Each view column is a ModelColumn that
    ''' wraps one table column under a name prefixed with its source table. The column fields start
    ''' as Nothing and are filled only by CreateColumns. NewRow and RowType tie every view row to
    ''' K183RowView.
    ''' </summary>
    Public Class K183View
        Inherits ObroFen.Data.Specialized.ModelView
        
#Region "Column Variables"
        
        ''' <summary>
        ''' Wraps K183Table.BEZEICHNUNGColumn. Like every column field here, it stays Nothing until
        ''' CreateColumns assigns it, so the public column properties return Nothing before then.
        ''' </summary>
        Protected _K183_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        
        ''' <summary>
        ''' First of four Date-typed view columns. They wrap the table's Date columns one for one,
        ''' and K183RowView reads them with Get(Of Date).
        ''' </summary>
        Protected _K183_DATUMÄN1Column As ModelColumn(Of Date, Date)
        
        Protected _K183_DATUMÄN2Column As ModelColumn(Of Date, Date)
        
        Protected _K183_DATUMÄN3Column As ModelColumn(Of Date, Date)
        
        Protected _K183_DATUMZUColumn As ModelColumn(Of Date, Date)
        
        ''' <summary>
        ''' Wraps the main table's key column, the one flagged IsPKey in K183Table. K183Row looks up
        ''' every child row by the value held in that column.
        ''' </summary>
        Protected _K183_PKEYColumn As ModelColumn(Of String, String)
        
        Protected _K183_THESAURUSColumn As ModelColumn(Of String, String)
        
        ''' <summary>
        ''' USERÄN1 through USERÄN3 and USERZU are plain string columns mapped straight from
        ''' K183Table. No child table backs them, unlike LastModifiedBy and Author on K183Row.
        ''' </summary>
        Protected _K183_USERÄN1Column As ModelColumn(Of String, String)
        
        Protected _K183_USERÄN2Column As ModelColumn(Of String, String)
        
        Protected _K183_USERÄN3Column As ModelColumn(Of String, String)
        
        Protected _K183_USERZUColumn As ModelColumn(Of String, String)
        
        ''' <summary>
        ''' Wraps PARENTPKEYTable.VALUE, the same column K183Row.PARENTPKEY_DESC reads. K183RowView
        ''' labels it PARENTPKEY_DESC for display.
        ''' </summary>
        Protected _PARENTPKEY_VALUEColumn As ModelColumn(Of String, String)
        
        ''' <summary>
        ''' Wraps PARENTPKEYTable.VALUEDB, the column that the K183Row.PARENTPKEY property reads and
        ''' writes.
        ''' </summary>
        Protected _PARENTPKEY_VALUEDBColumn As ModelColumn(Of String, String)
        
        ''' <summary>
        ''' This field and the next two map the remaining PARENTPKEY value columns. K183Row's
        ''' accessors neither read nor write them, so they are set through the view or directly on
        ''' PARENTPKEYRow.
        ''' </summary>
        Protected _PARENTPKEY_VALUEFICColumn As ModelColumn(Of String, String)
        
        Protected _PARENTPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        
        Protected _PARENTPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region
        
#Region "Constructors"
        
        ''' <summary>
        ''' Builds a fresh K183Table for the document and chains, through MyClass.New, to the
        ''' table-based constructor. The table therefore already has its child tables and relations
        ''' when the view receives it.
        ''' </summary>
        Public Sub New(ByVal document As K183Document)
            MyClass.New(New K183Table(document))
        End Sub
        
        ''' <summary>
        ''' Hands the table to the base view under the name "K183". CreateColumns later fetches
        ''' "K183" and "PARENTPKEY" from _tables, so keep those names in step with the table names.
        ''' </summary>
        Public Sub New(ByVal mt As K183Table)
            MyBase.New("K183", CType(mt, ObroFen.Data.Specialized.ModelTable))
        End Sub
        
        ''' <summary>
        ''' Builds a view scoped to a parent row and a relation, starting from a view row. The row
        ''' is upcast so that this overload and the next share one base constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As K183RowView, ByVal relation As ModelRelation)
            MyBase.New("K183", CType(parentRow, ModelRowBase), relation)
        End Sub
        
        ''' <summary>
        ''' Same as the previous overload, but it takes a table row. Both overloads pass the view
        ''' name "K183" and hand the relation to the base class unchanged.
        ''' </summary>
        Public Sub New(ByVal parentRow As K183Table.K183Row, ByVal relation As ModelRelation)
            MyBase.New("K183", CType(parentRow, ModelRowBase), relation)
        End Sub
#End Region
        
        ''' <summary>
        ''' Fills all sixteen column fields and adds them to Columns in the order shown: eleven from
        ''' K183Table, then five from PARENTPKEYTable. Each view column gets a name of the form
        ''' table_column; for example, K183Table.PKEYColumn becomes "K183_PKEY". The view names
        ''' therefore show which table each value comes from.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' CType throws InvalidCastException if the "K183" entry holds another table type. If
            ' the entry is Nothing, the cast yields Nothing and the first column access below
            ' fails.
            Dim mainTable As K183View.K183Table = CType(Me._tables.Value("K183"), K183View.K183Table)
            ' Only the VALUE-family columns of the PARENTPKEY table are wrapped. Its PKEY, REFPKEY
            ' and IDX columns stay out of the view.
            Dim parentKeyTable As K183View.PARENTPKEYTable = CType(Me._tables.Value("PARENTPKEY"), K183View.PARENTPKEYTable)
            ' Each field is assigned before it is added, so the column properties and Columns hold
            ' the same instance.
            Me._K183_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K183_BEZEICHNUNG", mainTable.BEZEICHNUNGColumn)
            Me.Columns.Add(Me._K183_BEZEICHNUNGColumn)
            Me._K183_DATUMÄN1Column = New ModelColumn(Of Date, Date)("K183_DATUMÄN1", mainTable.DATUMÄN1Column)
            Me.Columns.Add(Me._K183_DATUMÄN1Column)
            Me._K183_DATUMÄN2Column = New ModelColumn(Of Date, Date)("K183_DATUMÄN2", mainTable.DATUMÄN2Column)
            Me.Columns.Add(Me._K183_DATUMÄN2Column)
            Me._K183_DATUMÄN3Column = New ModelColumn(Of Date, Date)("K183_DATUMÄN3", mainTable.DATUMÄN3Column)
            Me.Columns.Add(Me._K183_DATUMÄN3Column)
            Me._K183_DATUMZUColumn = New ModelColumn(Of Date, Date)("K183_DATUMZU", mainTable.DATUMZUColumn)
            Me.Columns.Add(Me._K183_DATUMZUColumn)
            Me._K183_PKEYColumn = New ModelColumn(Of String, String)("K183_PKEY", mainTable.PKEYColumn)
            Me.Columns.Add(Me._K183_PKEYColumn)
            Me._K183_THESAURUSColumn = New ModelColumn(Of String, String)("K183_THESAURUS", mainTable.THESAURUSColumn)
            Me.Columns.Add(Me._K183_THESAURUSColumn)
            Me._K183_USERÄN1Column = New ModelColumn(Of String, String)("K183_USERÄN1", mainTable.USERÄN1Column)
            Me.Columns.Add(Me._K183_USERÄN1Column)
            Me._K183_USERÄN2Column = New ModelColumn(Of String, String)("K183_USERÄN2", mainTable.USERÄN2Column)
            Me.Columns.Add(Me._K183_USERÄN2Column)
            Me._K183_USERÄN3Column = New ModelColumn(Of String, String)("K183_USERÄN3", mainTable.USERÄN3Column)
            Me.Columns.Add(Me._K183_USERÄN3Column)
            Me._K183_USERZUColumn = New ModelColumn(Of String, String)("K183_USERZU", mainTable.USERZUColumn)
            Me.Columns.Add(Me._K183_USERZUColumn)
            ' From here on, the source is the child table. The view names carry the PARENTPKEY_
            ' prefix instead of K183_.
            Me._PARENTPKEY_VALUEColumn = New ModelColumn(Of String, String)("PARENTPKEY_VALUE", parentKeyTable.VALUEColumn)
            Me.Columns.Add(Me._PARENTPKEY_VALUEColumn)
            Me._PARENTPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("PARENTPKEY_VALUEDB", parentKeyTable.VALUEDBColumn)
            Me.Columns.Add(Me._PARENTPKEY_VALUEDBColumn)
            Me._PARENTPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("PARENTPKEY_VALUEFIC", parentKeyTable.VALUEFICColumn)
            Me.Columns.Add(Me._PARENTPKEY_VALUEFICColumn)
            Me._PARENTPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PARENTPKEY_VALUEINFOCONDPARAM", parentKeyTable.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._PARENTPKEY_VALUEINFOCONDPARAMColumn)
            Me._PARENTPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("PARENTPKEY_VALUEQMODE", parentKeyTable.VALUEQMODEColumn)
            Me.Columns.Add(Me._PARENTPKEY_VALUEQMODEColumn)
            
        End Sub
        
#Region "Columns"
        
        ''' <summary>
        ''' Returns the field that CreateColumns filled, or Nothing if read before that. The other
        ''' column properties below follow the same pattern.
        ''' </summary>
        Public ReadOnly Property K183_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return Me._K183_BEZEICHNUNGColumn
            End Get
        End Property
        
        Public ReadOnly Property K183_DATUMÄN1Column As ModelColumn(Of Date, Date)
            Get
                Return Me._K183_DATUMÄN1Column
            End Get
        End Property
        
        Public ReadOnly Property K183_DATUMÄN2Column As ModelColumn(Of Date, Date)
            Get
                Return Me._K183_DATUMÄN2Column
            End Get
        End Property
        
        Public ReadOnly Property K183_DATUMÄN3Column As ModelColumn(Of Date, Date)
            Get
                Return Me._K183_DATUMÄN3Column
            End Get
        End Property
        
        Public ReadOnly Property K183_DATUMZUColumn As ModelColumn(Of Date, Date)
            Get
                Return Me._K183_DATUMZUColumn
            End Get
        End Property
        
        ''' <summary>
        ''' The wrapped key column. K183RowView.K183_PKEY reads and writes through it.
        ''' </summary>
        Public ReadOnly Property K183_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return Me._K183_PKEYColumn
            End Get
        End Property
        
        Public ReadOnly Property K183_THESAURUSColumn As ModelColumn(Of String, String)
            Get
                Return Me._K183_THESAURUSColumn
            End Get
        End Property
        
        Public ReadOnly Property K183_USERÄN1Column As ModelColumn(Of String, String)
            Get
                Return Me._K183_USERÄN1Column
            End Get
        End Property
        
        Public ReadOnly Property K183_USERÄN2Column As ModelColumn(Of String, String)
            Get
                Return Me._K183_USERÄN2Column
            End Get
        End Property
        
        Public ReadOnly Property K183_USERÄN3Column As ModelColumn(Of String, String)
            Get
                Return Me._K183_USERÄN3Column
            End Get
        End Property
        
        Public ReadOnly Property K183_USERZUColumn As ModelColumn(Of String, String)
            Get
                Return Me._K183_USERZUColumn
            End Get
        End Property
        
        ''' <summary>
        ''' Wraps PARENTPKEY VALUE. K183RowView exposes it as PARENTPKEY_VALUE with the display name
        ''' PARENTPKEY_DESC.
        ''' </summary>
        Public ReadOnly Property PARENTPKEY_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._PARENTPKEY_VALUEColumn
            End Get
        End Property
        
        ''' <summary>
        ''' Wraps PARENTPKEY VALUEDB. K183RowView shows it as PARENTPKEY, matching the
        ''' K183Row.PARENTPKEY property that reads the same table column.
        ''' </summary>
        Public ReadOnly Property PARENTPKEY_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._PARENTPKEY_VALUEDBColumn
            End Get
        End Property
        
        Public ReadOnly Property PARENTPKEY_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._PARENTPKEY_VALUEFICColumn
            End Get
        End Property
        
        Public ReadOnly Property PARENTPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._PARENTPKEY_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        
        Public ReadOnly Property PARENTPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._PARENTPKEY_VALUEQMODEColumn
            End Get
        End Property
#End Region
        
        ''' <summary>
        ''' Receives an inner table row and wraps it for this view. The row must be a K183Row, or
        ''' the cast throws InvalidCastException. K183RowView's accessors in turn cast their
        ''' _container to K183View.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New K183RowView(Me, CType(innerRow, K183View.K183Table.K183Row))
        End Function
        
        ''' <summary>
        ''' Reports the wrapper type that NewRow produces. Keep the two in step if K183RowView is
        ''' replaced.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Global.System.Type
            Get
                Return GetType(K183RowView)
            End Get
        End Property
        
        ''' <summary>
        ''' Main table for K183 rows. Its columns are ReadOnly fields, so typed row accessors reach
        ''' them directly, and AddColumns registers the same instances with Columns. Only the
        ''' document constructor creates child tables and relations.
        ''' </summary>
        Public Class K183Table
            Inherits ObroFen.Data.Specialized.ModelTable
            
#Region "Columns"
            
            ''' <summary>
            ''' The single key column of the table. The three relations in the document constructor
            ''' and every child lookup in K183Row join on its value.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
            }
            
            ''' <summary>
            ''' Declaration order here differs from the view's column order. AddColumns follows this
            ''' order, not the view's.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
            
            Public ReadOnly USERÄN1Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN1")
            
            Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
            
            Public ReadOnly USERÄN2Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN2")
            
            Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
            
            Public ReadOnly USERÄN3Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN3")
            
            Public ReadOnly DATUMZUColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMZU", Nothing)
            
            Public ReadOnly USERZUColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERZU")
            
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG")
            
            Public ReadOnly THESAURUSColumn As ModelColumn(Of String) = New ModelColumn(Of String)("THESAURUS")
#End Region
            ''' <summary>
            ''' Used only by Clone. It adds the columns and runs InitClass but creates no child
            ''' tables and no relations, so a clone relies on InitClone for anything beyond the
            ''' columns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("K183")
                
                ' Runs before InitClass, so the column set is complete when InitClass is called.
                Me.AddColumns()
                
                Me.InitClass()
            End Sub
            
            ''' <summary>
            ''' Constructor for a table inside a document. It adds the columns, then the child
            ''' tables, then the relations, then calls InitClass. The relations look up their child
            ''' columns by table name, so CreateChildTables has to run before them.
            ''' </summary>
            Public Sub New(ByVal document As K183Document)
                MyBase.New("K183", CType(document, ObroFen.Data.Specialized.ModelDocument))
                Me.AddColumns()
                
                Me.CreateChildTables()
                
                ' Joins this table's PKEY to the REFPKEY column of the PARENTPKEY child, looked up
                ' by name. The name must match the one PARENTPKEYTable passes to its base
                ' constructor.
                Me.CreateRelation("K183_PARENTPKEY", Me.Columns.Column("PKEY"), Me.Column("PARENTPKEY", "REFPKEY"), True)
                ' Same join for the USERDATAENIDBER child, which backs LastModifiedBy on K183Row.
                Me.CreateRelation("K183_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                ' Same join for the USERDATZUIDBER child, which backs Author on K183Row.
                Me.CreateRelation("K183_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
                
                ' InitClass runs only after all three relations exist.
                Me.InitClass()
            End Sub
            
            ''' <summary>
            ''' Builds the clone from the parameterless constructor, so no document is passed.
            ''' InitClone receives a table that already has all eleven columns.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New K183Table())
            End Function
            
            ''' <summary>
            ''' Registers the eleven column fields in declaration order. Both constructors call it
            ''' first in their bodies.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.DATUMÄN1Column)
                Me.Columns.Add(Me.USERÄN1Column)
                Me.Columns.Add(Me.DATUMÄN2Column)
                Me.Columns.Add(Me.USERÄN2Column)
                Me.Columns.Add(Me.DATUMÄN3Column)
                Me.Columns.Add(Me.USERÄN3Column)
                Me.Columns.Add(Me.DATUMZUColumn)
                Me.Columns.Add(Me.USERZUColumn)
                Me.Columns.Add(Me.BEZEICHNUNGColumn)
                Me.Columns.Add(Me.THESAURUSColumn)
            End Sub
            
            ''' <summary>
            ''' Overridable, so a subclass can change which child tables exist. The relations in the
            ''' document constructor still look up PARENTPKEY, USERDATAENIDBER and USERDATZUIDBER by
            ''' name.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' These locals are not read again. Each child receives this table as its parent,
                ' and later code reaches the children only by name, through Column and
                ' GetSafeChildTableProperties.
                Dim parentKeyChildTable As K183View.PARENTPKEYTable = New K183View.PARENTPKEYTable(Me)
                
                ' Backs K183Row.USERDATAENIDBER_Row and, through it, LastModifiedBy.
                Dim modifiedByChildTable As K183View.USERDATAENIDBERTable = New K183View.USERDATAENIDBERTable(Me)
                
                ' Backs K183Row.USERDATZUIDBER_Row and, through it, Author.
                Dim createdByChildTable As K183View.USERDATZUIDBERTable = New K183View.USERDATZUIDBERTable(Me)
                
            End Sub
            
            ''' <summary>
            ''' Ignores both arguments. The view is always built over this whole table with the
            ''' table-based K183View constructor.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New K183View(Me)
            End Function
            
            ''' <summary>
            ''' Gives every new main row the same starting key, the base class's shared
            ''' initialPrimaryKeyValue. The child tables use each row's own RowIdentifier instead.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' A child row created while PKEY still holds this value gets that value copied
                ' into its REFPKEY.
                result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function
            
            
            ''' <summary>
            ''' Always routes through InitRow, so rows from NewRow carry the initial key. The row is
            ''' not added to the table here.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New K183Row(Me))
            End Function
            
            Public Overrides ReadOnly Property RowType As Global.System.Type
                Get
                    Return GetType(K183Row)
                End Get
            End Property
            
            ''' <summary>
            ''' Marks this table as MAIN; the three child tables return CHILD.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.MAIN
                End Get
            End Property
            
            ''' <summary>
            ''' Typed row of K183Table. The column properties use Get and Set with the table's
            ''' column fields. The last nine properties reach the three child tables, each through a
            ''' find-or-create lookup keyed on PKEY.
            ''' </summary>
            Public Class K183Row
                Inherits ObroFen.Data.ModelRow
                
                ''' <summary>
                ''' The accessors below cast _container to K183Table, so a K183Row works only with
                ''' that table type.
                ''' </summary>
                Public Sub New(ByVal table As K183View.K183Table)
                    MyBase.New(table)
                End Sub
                
#Region "Columns"
                ''' <summary>
                ''' The key that the child lookups match against REFPKEY. Changing it does not
                ''' rewrite REFPKEY in child rows that already exist.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.K183Table).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.K183Table).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Each column property casts _container to K183Table on every call and reads the
                ''' matching column field. A _container of another type makes the cast throw.
                ''' </summary>
                Public Property DATUMÄN1 As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, K183View.K183Table).DATUMÄN1Column)
                    End Get
                    Set
                        Me.Set(Of Date)(CType(_container, K183View.K183Table).DATUMÄN1Column, value)
                    End Set
                End Property
                Public Property USERÄN1 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.K183Table).USERÄN1Column)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.K183Table).USERÄN1Column, value)
                    End Set
                End Property
                Public Property DATUMÄN2 As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, K183View.K183Table).DATUMÄN2Column)
                    End Get
                    Set
                        Me.Set(Of Date)(CType(_container, K183View.K183Table).DATUMÄN2Column, value)
                    End Set
                End Property
                Public Property USERÄN2 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.K183Table).USERÄN2Column)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.K183Table).USERÄN2Column, value)
                    End Set
                End Property
                Public Property DATUMÄN3 As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, K183View.K183Table).DATUMÄN3Column)
                    End Get
                    Set
                        Me.Set(Of Date)(CType(_container, K183View.K183Table).DATUMÄN3Column, value)
                    End Set
                End Property
                Public Property USERÄN3 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.K183Table).USERÄN3Column)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.K183Table).USERÄN3Column, value)
                    End Set
                End Property
                Public Property DATUMZU As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, K183View.K183Table).DATUMZUColumn)
                    End Get
                    Set
                        Me.Set(Of Date)(CType(_container, K183View.K183Table).DATUMZUColumn, value)
                    End Set
                End Property
                Public Property USERZU As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.K183Table).USERZUColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.K183Table).USERZUColumn, value)
                    End Set
                End Property
                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.K183Table).BEZEICHNUNGColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.K183Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property
                Public Property THESAURUS As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.K183Table).THESAURUSColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.K183Table).THESAURUSColumn, value)
                    End Set
                End Property
                
#End Region
                
                ''' <summary>
                ''' Returns the PARENTPKEY child row for this row and creates it on first use. A
                ''' read that finds no match therefore adds a new row to the child table.
                ''' </summary>
                Public ReadOnly Property PARENTPKEY_Row As PARENTPKEYTable.PARENTPKEYRow
                    Get
                        Dim row As PARENTPKEYTable.PARENTPKEYRow
                        Dim table As PARENTPKEYTable
                        ' Resolves the child table by name. The cast assumes the entry is a
                        ' PARENTPKEYTable.
                        table = CType(Me.GetSafeChildTableProperties("PARENTPKEY"), PARENTPKEYTable)
                        ' Gets an index over REFPKEY and takes the rows whose REFPKEY equals this
                        ' row's current PKEY.
                        Dim childRows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY)
                        ' If several rows match, only the first is used; the others are left as
                        ' they are.
                        If childRows.Count <> 0 Then
                            row = CType(childRows(0), PARENTPKEYTable.PARENTPKEYRow)
                        Else
                            ' Goes through the child's NewRow so that InitRow runs, then replaces
                            ' the key it set.
                            row = CType(table.NewRow(), PARENTPKEYTable.PARENTPKEYRow)
                            ' Format "N" gives 32 hexadecimal digits without hyphens or braces, so
                            ' each created child gets a fresh key string in place of its
                            ' RowIdentifier.
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            ' Links the child to this row, so the next read finds it through the
                            ' REFPKEY index instead of creating another.
                            row.REFPKEY = Me.PKEY
                            ' Adding the row before returning makes a second read return this same
                            ' row.
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                
                ''' <summary>
                ''' Stored value of the PARENTPKEY child. The getter returns VALUEDB, while
                ''' PARENTPKEY_DESC returns VALUE.
                ''' </summary>
                Public Property PARENTPKEY As String
                    Get
                        Return Me.PARENTPKEY_Row.VALUEDB
                    End Get
                    Set
                        ' Fetched once, so both writes below hit the same child row, which this
                        ' very call may create.
                        Dim parentpkeyRow As PARENTPKEYTable.PARENTPKEYRow = Me.PARENTPKEY_Row
                        ' Writes only when Compare.String reports a difference. For example, with
                        ' VALUEDB "A", assigning "B" sets both VALUEDB and VALUE to "B"; assigning
                        ' "B" again writes nothing.
                        If Not CommonFunctions.Compare.String(parentpkeyRow.VALUEDB, value) Then
                            parentpkeyRow.VALUEDB = value
                            ' VALUE gets the same value, so whatever VALUE held before is
                            ' replaced, and PARENTPKEY_DESC then returns the value just set.
                            parentpkeyRow.VALUE = value
                        End If
                    End Set
                End Property
                
                ''' <summary>
                ''' Reads VALUE from the same child row and creates that row if it is absent. Right
                ''' after the PARENTPKEY setter runs, it equals PARENTPKEY.
                ''' </summary>
                Public ReadOnly Property PARENTPKEY_DESC As String
                    Get
                        Return Me.PARENTPKEY_Row.VALUE
                    End Get
                End Property
                
                ''' <summary>
                ''' Same find-or-create pattern as PARENTPKEY_Row, for the USERDATAENIDBER child. It
                ''' uses only that table's REFPKEY and PKEY, never the ID columns.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
                        Dim table As USERDATAENIDBERTable
                        table = CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        ' Keyed on this row's PKEY at the time of the call, as in the other
                        ' lookups.
                        Dim childRows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY)
                        If childRows.Count <> 0 Then
                            row = CType(childRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            row = CType(table.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' Each created child gets a new GUID key string.
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                
                ''' <summary>
                ''' Reads the USERDATAENIDBER child's VALUEDB. The setter writes VALUEDB and VALUE
                ''' together and leaves the ID-family columns untouched.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set
                        Dim userdataenidberRow As USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
                        ' Same change test as the PARENTPKEY setter: an equal value causes no
                        ' write.
                        If Not CommonFunctions.Compare.String(userdataenidberRow.VALUEDB, value) Then
                            userdataenidberRow.VALUEDB = value
                            userdataenidberRow.VALUE = value
                        End If
                    End Set
                End Property
                
                ''' <summary>
                ''' Returns the child's VALUE, which matches LastModifiedBy right after a set
                ''' through it.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
                
                ''' <summary>
                ''' Find-or-create for the USERDATZUIDBER child, the same shape as the two above.
                ''' Keep all three in step when changing one.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
                        Dim table As USERDATZUIDBERTable
                        ' Looks up the child table by its registered name, "USERDATZUIDBER".
                        table = CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim childRows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY)
                        If childRows.Count <> 0 Then
                            row = CType(childRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            row = CType(table.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            ' Replaces the RowIdentifier-based key with a new GUID string.
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property
                
                ''' <summary>
                ''' Reads and writes the USERDATZUIDBER child's VALUEDB, mirroring LastModifiedBy
                ''' for the other child table.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set
                        Dim userdatzuidberRow As USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
                        ' Skips both writes when the value is unchanged.
                        If Not CommonFunctions.Compare.String(userdatzuidberRow.VALUEDB, value) Then
                            userdatzuidberRow.VALUEDB = value
                            userdatzuidberRow.VALUE = value
                        End If
                    End Set
                End Property
                
                ''' <summary>
                ''' Returns VALUE of the USERDATZUIDBER child, which equals Author right after a
                ''' set.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property
                
            End Class
            
        End Class
        
        ''' <summary>
        ''' Child table holding the PARENTPKEY values of K183 rows. Its rows point back to K183
        ''' through REFPKEY. K183Row writes only VALUEDB and VALUE, while the view also exposes
        ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM.
        ''' </summary>
        Public Class PARENTPKEYTable
            Inherits ObroFen.Data.Specialized.ModelTable
            
#Region "Columns"
            
            ''' <summary>
            ''' Each child row's own key. InitRow first sets it from RowIdentifier, and it is
            ''' replaced with a GUID string when K183Row creates the row.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
            }
            
            ''' <summary>
            ''' Holds the PKEY of the owning K183 row. Both the K183_PARENTPKEY relation and
            ''' K183Row's index lookup join on it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            
            ''' <summary>
            ''' The only Integer column here. No accessor in K183Row or the view reads or sets it.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            
            ''' <summary>
            ''' The column that K183Row.PARENTPKEY reads. VALUE, declared above, is the one
            ''' PARENTPKEY_DESC reads.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
#End Region
            ''' <summary>
            ''' Parentless constructor used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("PARENTPKEY")
                
                Me.AddColumns()
                
                Me.InitClass()
            End Sub
            
            ''' <summary>
            ''' Registers under the name "PARENTPKEY" with the given K183Table as parent.
            ''' K183Table's relation and GetSafeChildTableProperties look the table up by that same
            ''' name.
            ''' </summary>
            Public Sub New(ByVal parentTable As K183Table)
                MyBase.New("PARENTPKEY", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
                Me.AddColumns()
                
                
                Me.InitClass()
            End Sub
            
            ''' <summary>
            ''' Clones through the parentless constructor, so the copy receives no parent table from
            ''' its constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New PARENTPKEYTable())
            End Function
            
            ''' <summary>
            ''' Registers all eight columns; the view wraps five of them.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub
            
            
            ''' <summary>
            ''' Child rows start with their RowIdentifier as key, unlike K183 rows, which all start
            ''' with initialPrimaryKeyValue.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            
            
            ''' <summary>
            ''' Returns a row that is not yet in the table. Callers such as K183Row.PARENTPKEY_Row
            ''' must add it with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New PARENTPKEYRow(Me))
            End Function
            
            Public Overrides ReadOnly Property RowType As Global.System.Type
                Get
                    Return GetType(PARENTPKEYRow)
                End Get
            End Property
            
            ''' <summary>
            ''' CHILD kind, the counterpart of K183Table's MAIN.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.CHILD
                End Get
            End Property
            
            ''' <summary>
            ''' Typed row of PARENTPKEYTable. Every property casts _container to PARENTPKEYTable and
            ''' goes through that table's column fields.
            ''' </summary>
            Public Class PARENTPKEYRow
                Inherits ObroFen.Data.ModelRow
                
                Public Sub New(ByVal table As K183View.PARENTPKEYTable)
                    MyBase.New(table)
                End Sub
                
#Region "Columns"
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.PARENTPKEYTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.PARENTPKEYTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' K183Row writes this once, when it creates the row, and later matches on it to
                ''' find the row again.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.PARENTPKEYTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.PARENTPKEYTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, K183View.PARENTPKEYTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(_container, K183View.PARENTPKEYTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.PARENTPKEYTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.PARENTPKEYTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.PARENTPKEYTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.PARENTPKEYTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.PARENTPKEYTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.PARENTPKEYTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.PARENTPKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.PARENTPKEYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Read by K183Row.PARENTPKEY and written together with VALUE by its setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.PARENTPKEYTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.PARENTPKEYTable).VALUEDBColumn, value)
                    End Set
                End Property
                
#End Region
                
            End Class
            
        End Class
        
        ''' <summary>
        ''' Child table behind K183Row.LastModifiedBy, with thirteen columns. Besides the REFPKEY
        ''' link and the VALUE group, it has a parallel ID group. K183Row touches only PKEY,
        ''' REFPKEY, VALUEDB and VALUE.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            
#Region "Columns"
            
            ''' <summary>
            ''' Replaced by a GUID string when K183Row creates the row.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
            }
            
            ''' <summary>
            ''' Carries the owning K183 row's PKEY and is joined by the K183_USERDATAENIDBER
            ''' relation.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            
            ''' <summary>
            ''' Start of the ID group, which mirrors the VALUE group column for column. Neither
            ''' K183Row nor K183View reads it.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID")
            
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC")
            
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE")
            
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM")
            
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB")
            
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
#End Region
            ''' <summary>
            ''' Parentless constructor, used only by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                
                Me.AddColumns()
                
                Me.InitClass()
            End Sub
            
            ''' <summary>
            ''' The name "USERDATAENIDBER" must match the name K183Table uses in its relation and in
            ''' GetSafeChildTableProperties.
            ''' </summary>
            Public Sub New(ByVal parentTable As K183Table)
                MyBase.New("USERDATAENIDBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
                Me.AddColumns()
                
                
                Me.InitClass()
            End Sub
            
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATAENIDBERTable())
            End Function
            
            ''' <summary>
            ''' Registers all thirteen columns in declaration order.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub
            
            
            ''' <summary>
            ''' Sets the initial key from RowIdentifier, as the other child tables do.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            
            
            ''' <summary>
            ''' The new row is not yet in the table; USERDATAENIDBER_Row adds it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New USERDATAENIDBERRow(Me))
            End Function
            
            Public Overrides ReadOnly Property RowType As Global.System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property
            
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.CHILD
                End Get
            End Property
            
            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable. Each property casts _container to
            ''' USERDATAENIDBERTable.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow
                
                Public Sub New(ByVal table As K183View.USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub
                
#Region "Columns"
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, K183View.USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(_container, K183View.USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Written alongside VALUEDB by K183Row.LastModifiedBy and read by
                ''' LastModifiedBy_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The value that K183Row.LastModifiedBy returns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
                
#End Region
                
            End Class
            
        End Class
        
        ''' <summary>
        ''' Child table behind K183Row.Author. It has the same thirteen-column layout as
        ''' USERDATAENIDBERTable and differs only in table name and row type.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            
#Region "Columns"
            
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {
                .IsPKey = True
            }
            
            ''' <summary>
            ''' Holds the owning K183 row's PKEY and is joined by the K183_USERDATZUIDBER relation.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            
            ''' <summary>
            ''' The ID group is not used by K183Row's Author accessors.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID")
            
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC")
            
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE")
            
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM")
            
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB")
            
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
#End Region
            ''' <summary>
            ''' Used only by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                
                Me.AddColumns()
                
                Me.InitClass()
            End Sub
            
            ''' <summary>
            ''' The name must match "USERDATZUIDBER" as used in K183Table.
            ''' </summary>
            Public Sub New(ByVal parentTable As K183Table)
                MyBase.New("USERDATZUIDBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
                Me.AddColumns()
                
                
                Me.InitClass()
            End Sub
            
            ''' <summary>
            ''' Clones through the parentless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATZUIDBERTable())
            End Function
            
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub
            
            
            ''' <summary>
            ''' Starts rows with RowIdentifier as key. Author's lookup then replaces PKEY with a
            ''' GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            
            
            ''' <summary>
            ''' The row stays outside the table until USERDATZUIDBER_Row calls AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New USERDATZUIDBERRow(Me))
            End Function
            
            Public Overrides ReadOnly Property RowType As Global.System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property
            
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.CHILD
                End Get
            End Property
            
            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable. Its properties cast _container to
            ''' USERDATZUIDBERTable.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow
                
                Public Sub New(ByVal table As K183View.USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub
                
#Region "Columns"
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, K183View.USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(_container, K183View.USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Written together with VALUEDB by the Author setter and read by Author_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The value that K183Row.Author returns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, K183View.USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(_container, K183View.USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
                
#End Region
                
            End Class
            
        End Class
        
        Partial Public Class K183RowView
            Inherits ObroFen.Data.ModelRowView
            
#Region "Columns"
            ''' <summary>
            ''' DisplayName from System.ComponentModel sets the label that property grids and data
            ''' binding show. Here it drops the K183_ prefix, so the label is the table column's own
            ''' name.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")>
            Public Property K183_BEZEICHNUNG As String
                Get
                    Return Me.Get(Of String)(CType(_container, K183View).K183_BEZEICHNUNGColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(_container, K183View).K183_BEZEICHNUNGColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Each property casts _container to K183View and reads the view column of the same
            ''' name, which in turn wraps the K183Table column.
            ''' </summary>
            <DisplayName("DATUMÄN1")>
            Public Property K183_DATUMÄN1 As Date
                Get
                    Return Me.Get(Of Date)(CType(_container, K183View).K183_DATUMÄN1Column)
                End Get
                Set
                    Me.Set(Of Date)(CType(_container, K183View).K183_DATUMÄN1Column, value)
                End Set
            End Property
            <DisplayName("DATUMÄN2")>
            Public Property K183_DATUMÄN2 As Date
                Get
                    Return Me.Get(Of Date)(CType(_container, K183View).K183_DATUMÄN2Column)
                End Get
                Set
                    Me.Set(Of Date)(CType(_container, K183View).K183_DATUMÄN2Column, value)
                End Set
            End Property
            <DisplayName("DATUMÄN3")>
            Public Property K183_DATUMÄN3 As Date
                Get
                    Return Me.Get(Of Date)(CType(_container, K183View).K183_DATUMÄN3Column)
                End Get
                Set
                    Me.Set(Of Date)(CType(_container, K183View).K183_DATUMÄN3Column, value)
                End Set
            End Property
            <DisplayName("DATUMZU")>
            Public Property K183_DATUMZU As Date
                Get
                    Return Me.Get(Of Date)(CType(_container, K183View).K183_DATUMZUColumn)
                End Get
                Set
                    Me.Set(Of Date)(CType(_container, K183View).K183_DATUMZUColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Writes the key through the view column. K183Row's child lookups use whatever PKEY
            ''' holds at their next call.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property K183_PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, K183View).K183_PKEYColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(_container, K183View).K183_PKEYColumn, value)
                End Set
            End Property
            <DisplayName("THESAURUS")>
            Public Property K183_THESAURUS As String
                Get
                    Return Me.Get(Of String)(CType(_container, K183View).K183_THESAURUSColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(_container, K183View).K183_THESAURUSColumn, value)
                End Set
            End Property
            <DisplayName("USERÄN1")>
            Public Property K183_USERÄN1 As String
                Get
                    Return Me.Get(Of String)(CType(_container, K183View).K183_USERÄN1Column)
                End Get
                Set
                    Me.Set(Of String)(CType(_container, K183View).K183_USERÄN1Column, value)
                End Set
            End Property
            <DisplayName("USERÄN2")>
            Public Property K183_USERÄN2 As String
                Get
                    Return Me.Get(Of String)(CType(_container, K183View).K183_USERÄN2Column)
                End Get
                Set
                    Me.Set(Of String)(CType(_container, K183View).K183_USERÄN2Column, value)
                End Set
            End Property
            <DisplayName("USERÄN3")>
            Public Property K183_USERÄN3 As String
                Get
                    Return Me.Get(Of String)(CType(_container, K183View).K183_USERÄN3Column)
                End Get
                Set
                    Me.Set(Of String)(CType(_container, K183View).K183_USERÄN3Column, value)
                End Set
            End Property
            <DisplayName("USERZU")>
            Public Property K183_USERZU As String
                Get
                    Return Me.Get(Of String)(CType(_container, K183View).K183_USERZUColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(_container, K183View).K183_USERZUColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled PARENTPKEY_DESC because it wraps VALUE, the column that
            ''' K183Row.PARENTPKEY_DESC reads.
            ''' </summary>
            <DisplayName("PARENTPKEY_DESC")>
            Public Property PARENTPKEY_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, K183View).PARENTPKEY_VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(_container, K183View).PARENTPKEY_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled PARENTPKEY because it wraps VALUEDB, matching K183Row.PARENTPKEY. This
            ''' setter does not call K183Row.PARENTPKEY, whose setter is the code that also copies
            ''' the value into VALUE.
            ''' </summary>
            <DisplayName("PARENTPKEY")>
            Public Property PARENTPKEY_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, K183View).PARENTPKEY_VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(_container, K183View).PARENTPKEY_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The remaining PARENTPKEY_ properties use their full column name as the label, prefix
            ''' included.
            ''' </summary>
            <DisplayName("PARENTPKEY_VALUEFIC")>
            Public Property PARENTPKEY_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, K183View).PARENTPKEY_VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(_container, K183View).PARENTPKEY_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("PARENTPKEY_VALUEINFOCONDPARAM")>
            Public Property PARENTPKEY_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, K183View).PARENTPKEY_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(_container, K183View).PARENTPKEY_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("PARENTPKEY_VALUEQMODE")>
            Public Property PARENTPKEY_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, K183View).PARENTPKEY_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(_container, K183View).PARENTPKEY_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region
            
        End Class
        
    End Class
    
End Namespace
