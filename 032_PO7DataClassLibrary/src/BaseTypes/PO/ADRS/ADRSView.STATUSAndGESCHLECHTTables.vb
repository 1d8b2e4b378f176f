' Defines two typed child tables, STATUSTable and GESCHLECHTTable, each with a nested row class,
' and adds members to PERSARTTable's row and SPRSLTable. Each table's constructor creates its
' ModelColumn fields, flags PKEY as the primary key, registers the columns in a fixed order
' through AddColumns, and then calls InitClass. NewRow builds a row bound to the table and passes
' it through InitRow, which gives the new row its key. Every row property reads or writes its
' value by casting the row's _container back to the owning table and handing the matching column
' object to the base Get/Set. STATUSTable and GESCHLECHTTable have identical code apart from the
' table name and type names, so a change to one usually has to be made to the other.
Imports System.Data.SqlTypes
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.PO.ADRS
Partial Public Class ADRSView
    Inherits ObroFen.Data.Specialized.ModelView
    #Region "Table-Definitions"

    Partial Public Class PERSARTTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class PERSARTRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Reads and writes through the containing PERSARTTable's VALUEINFOCONDPARAMColumn, the
            ''' same way the STATUSRow and GESCHLECHTRow properties below do. The CType cast throws
            ''' InvalidCastException if the row's _container is not a PERSARTTable.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,PERSARTTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,PERSARTTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same pattern as VALUEINFOCONDPARAM, bound to the table's VALUEDBColumn.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,PERSARTTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,PERSARTTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    
    ''' <summary>
    ''' Table named "STATUS", reported as ComplexDependant. Its rows carry PKEY, REFPKEY, an Integer
    ''' IDX, and a family of string VALUE columns.
    ''' </summary>
    Public Class STATUSTable
        Inherits ObroFen.Data.Specialized.ModelTable
        
        ''' <summary>
        ''' These column fields are ReadOnly, so they can only be assigned inside this class's
        ''' constructors. That is why both constructors repeat the same block of assignments. Adding
        ''' a column means declaring it here, creating it in both constructors, registering it in
        ''' AddColumns, and giving STATUSRow a property for it.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        
        ''' <summary>
        ''' The only non-string column, and it is typed as Integer. The IDX row property reads and
        ''' writes it through Get(Of Integer)/Set(Of Integer).
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        
        ''' <summary>
        ''' VALUE1, VALUE2, VALUE3 and VALUE5 are tagged with a "ColFunction" extended property in
        ''' AddColumns. VALUE4 is not tagged.
        ''' </summary>
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        
        Public ReadOnly VALUE2Column As ModelColumn(Of String)
        
        Public ReadOnly VALUE3Column As ModelColumn(Of String)
        
        Public ReadOnly VALUE4Column As ModelColumn(Of String)
        
        Public ReadOnly VALUE5Column As ModelColumn(Of String)
        
        ''' <summary>
        ''' Parameterless constructor, reachable only from this class and its subclasses. Clone uses
        ''' it, so a cloned table is built without a parent table. Its body must stay in step with
        ''' the public constructor.
        ''' </summary>
        Protected Sub New()
            ' The table name "STATUS" passed to the base is the same in both constructors.
            MyBase.New("STATUS")
            ' Creating the columns must happen before AddColumns. That method reads these fields,
            ' and any field not yet assigned is still Nothing.
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            ' PKEY is the only column flagged as primary key. The other columns keep whatever
            ' IsPKey value a new ModelColumn starts with.
            Me.PKEYColumn.IsPKey = true
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            ' IDX is built with 0 as the second argument, where the string columns pass Nothing.
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
            Me.VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
            Me.VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
            ' Registration order sets the order of the base Columns collection: PKEY, REFPKEY,
            ' IDX, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB, then VALUE1 to
            ' VALUE5.
            Me.AddColumns
            ' InitClass runs last, so by this point every column has been created and added.
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' Public constructor for a STATUS table that belongs to an ADRSTable, which is passed to
        ''' the base. Apart from the parent argument, it builds the same columns as the protected
        ''' constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As ADRSTable)
            MyBase.New("STATUS", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            Me.PKEYColumn.IsPKey = true
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
            Me.VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
            Me.VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
            Me.AddColumns
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' Builds a fresh, parentless STATUSTable through the protected constructor, so it already
        ''' has all thirteen columns. That instance is then handed to the base InitClone, whose
        ''' result is returned.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New STATUSTable)
        End Function
        
        ''' <summary>
        ''' Adds each column field to the base Columns collection in declaration order. Right after
        ''' adding a column, it sets that column's "ColFunction" entry where one is needed. Each
        ''' constructor calls this once, after all column fields are assigned.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(Me.PKEYColumn)
            MyBase.Columns.Add(Me.REFPKEYColumn)
            MyBase.Columns.Add(Me.IDXColumn)
            MyBase.Columns.Add(Me.VALUEColumn)
            MyBase.Columns.Add(Me.VALUEFICColumn)
            MyBase.Columns.Add(Me.VALUEQMODEColumn)
            MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(Me.VALUEDBColumn)
            MyBase.Columns.Add(Me.VALUE1Column)
            ' Each tag is stored in the column's ExtendedProperties under the key "ColFunction".
            ' The value is written as the literal string shown.
            Me.VALUE1Column.ExtendedProperties.Item("ColFunction") = "GALBETO"
            MyBase.Columns.Add(Me.VALUE2Column)
            Me.VALUE2Column.ExtendedProperties.Item("ColFunction") = "QMODE"
            MyBase.Columns.Add(Me.VALUE3Column)
            Me.VALUE3Column.ExtendedProperties.Item("ColFunction") = "INFOCONDPARAM"
            ' VALUE4 is added without a "ColFunction" entry.
            MyBase.Columns.Add(Me.VALUE4Column)
            MyBase.Columns.Add(Me.VALUE5Column)
            Me.VALUE5Column.ExtendedProperties.Item("ColFunction") = "TOOLTIP"
        End Sub
        
        ''' <summary>
        ''' Called by NewRow for every new row. It writes the row's RowIdentifier into the table's
        ''' PrimaryKeyColumn, so a new row has a key value before any caller sets properties. The
        ''' same row object is returned, not a copy.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        
        ''' <summary>
        ''' Constructs a STATUSRow bound to this table and passes it through InitRow. The return
        ''' type is the base ModelRowBase, so callers need a cast to reach the typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New STATUSRow(Me))
        End Function
        
        ''' <summary>
        ''' Must name the same class that NewRow constructs; both are STATUSRow here.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(STATUSRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Marks this table as ComplexDependant for code that branches on
        ''' PatConstants.enumTableKind. GESCHLECHTTable returns the same value.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ComplexDependant
            End Get
        End Property
    
        ''' <summary>
        ''' Typed row for STATUSTable. It holds no fields of its own; each property looks up its
        ''' column on the owning table at every access.
        ''' </summary>
        Public Class STATUSRow
            Inherits ObroFen.Data.ModelRow
            
            ''' <summary>
            ''' Passes the owning table to the base row. The properties later reach that table
            ''' through _container.
            ''' </summary>
            Public Sub New(ByVal table As STATUSTable)
                MyBase.New(table)
            End Sub
            
            ''' <summary>
            ''' Key property. NewRow gives a new row its RowIdentifier in the primary-key column, so
            ''' this usually already holds a value when the row is first seen. Assigning it replaces
            ''' that value.
            ''' </summary>
            Public Property PKEY As String
                Get
                    ' The CType cast throws InvalidCastException if _container is not a
                    ' STATUSTable.
                    Return Me.Get(Of String)(CType(Me._container,STATUSTable).PKEYColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,STATUSTable).PKEYColumn, value)
                End Set
            End Property
            
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,STATUSTable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,STATUSTable).REFPKEYColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' The one Integer property; it goes through Get(Of Integer) and Set(Of Integer)
            ''' instead of the String overloads.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container,STATUSTable).IDXColumn)
                End Get
                Set
                    Me.Set(Of Integer)(CType(Me._container,STATUSTable).IDXColumn, value)
                End Set
            End Property
            
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,STATUSTable).VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,STATUSTable).VALUEColumn, value)
                End Set
            End Property
            
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,STATUSTable).VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,STATUSTable).VALUEFICColumn, value)
                End Set
            End Property
            
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,STATUSTable).VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,STATUSTable).VALUEQMODEColumn, value)
                End Set
            End Property
            
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,STATUSTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,STATUSTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,STATUSTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,STATUSTable).VALUEDBColumn, value)
                End Set
            End Property
        
            ''' <summary>
            ''' Backs VALUE1Column, which AddColumns tags with "ColFunction" = "GALBETO". The
            ''' property itself does not read that tag.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,STATUSTable).VALUE1Column)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,STATUSTable).VALUE1Column, value)
                End Set
            End Property
            
            ''' <summary>
            ''' Backs VALUE2Column, tagged "QMODE".
            ''' </summary>
            Public Property VALUE2 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,STATUSTable).VALUE2Column)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,STATUSTable).VALUE2Column, value)
                End Set
            End Property
            
            ''' <summary>
            ''' Backs VALUE3Column, tagged "INFOCONDPARAM".
            ''' </summary>
            Public Property VALUE3 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,STATUSTable).VALUE3Column)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,STATUSTable).VALUE3Column, value)
                End Set
            End Property
            
            ''' <summary>
            ''' Backs VALUE4Column, the one VALUE-n column without a "ColFunction" tag.
            ''' </summary>
            Public Property VALUE4 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,STATUSTable).VALUE4Column)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,STATUSTable).VALUE4Column, value)
                End Set
            End Property
            
            ''' <summary>
            ''' Backs VALUE5Column, tagged "TOOLTIP".
            ''' </summary>
            Public Property VALUE5 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,STATUSTable).VALUE5Column)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,STATUSTable).VALUE5Column, value)
                End Set
            End Property
        
        End Class
        
    End Class
    
    ''' <summary>
    ''' Same structure as STATUSTable under the table name "GESCHLECHT": same columns, same order,
    ''' same "ColFunction" tags, same key handling, same TableKind.
    ''' </summary>
    Public Class GESCHLECHTTable
        Inherits ObroFen.Data.Specialized.ModelTable
        
        ''' <summary>
        ''' ReadOnly, so these are assigned only in the two constructors below. Column changes must
        ''' be applied in both constructors, in AddColumns and in GESCHLECHTRow.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        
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
        ''' Protected, parentless constructor that Clone relies on. It must build exactly the
        ''' columns the public constructor builds.
        ''' </summary>
        Protected Sub New()
            MyBase.New("GESCHLECHT")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            Me.PKEYColumn.IsPKey = true
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
            Me.VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
            Me.VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
            ' AddColumns must follow the column assignments, because it reads these fields;
            ' InitClass comes after it.
            Me.AddColumns
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' Constructor for a GESCHLECHT table owned by an ADRSTable. The parent goes to the base,
        ''' and the column setup repeats the protected constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As ADRSTable)
            MyBase.New("GESCHLECHT", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            Me.PKEYColumn.IsPKey = true
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
            Me.VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
            Me.VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
            Me.AddColumns
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' Uses the protected constructor to get a fully columned, parentless GESCHLECHTTable. It
        ''' then returns whatever the base InitClone gives back for it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New GESCHLECHTTable)
        End Function
        
        ''' <summary>
        ''' Same registration order and "ColFunction" tags as STATUSTable.AddColumns. Here too,
        ''' VALUE4 is the one VALUE-n column left untagged.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(Me.PKEYColumn)
            MyBase.Columns.Add(Me.REFPKEYColumn)
            MyBase.Columns.Add(Me.IDXColumn)
            MyBase.Columns.Add(Me.VALUEColumn)
            MyBase.Columns.Add(Me.VALUEFICColumn)
            MyBase.Columns.Add(Me.VALUEQMODEColumn)
            MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(Me.VALUEDBColumn)
            MyBase.Columns.Add(Me.VALUE1Column)
            ' The tag is set right after the column is added. Each constructor calls AddColumns
            ' once, so each table instance gets its own tagged columns.
            Me.VALUE1Column.ExtendedProperties.Item("ColFunction") = "GALBETO"
            MyBase.Columns.Add(Me.VALUE2Column)
            Me.VALUE2Column.ExtendedProperties.Item("ColFunction") = "QMODE"
            MyBase.Columns.Add(Me.VALUE3Column)
            Me.VALUE3Column.ExtendedProperties.Item("ColFunction") = "INFOCONDPARAM"
            MyBase.Columns.Add(Me.VALUE4Column)
            MyBase.Columns.Add(Me.VALUE5Column)
            Me.VALUE5Column.ExtendedProperties.Item("ColFunction") = "TOOLTIP"
        End Sub
        
        ''' <summary>
        ''' Puts the new row's RowIdentifier into the table's PrimaryKeyColumn and returns the same
        ''' row object.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        
        ''' <summary>
        ''' Creates a GESCHLECHTRow bound to this table, so its properties cast _container to
        ''' GESCHLECHTTable. It then runs the row through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New GESCHLECHTRow(Me))
        End Function
        
        ''' <summary>
        ''' Must stay the type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(GESCHLECHTRow)
            End Get
        End Property
        
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ComplexDependant
            End Get
        End Property
    
        ''' <summary>
        ''' Typed row for GESCHLECHTTable. Each property resolves its column through the owning
        ''' table on every get and set.
        ''' </summary>
        Public Class GESCHLECHTRow
            Inherits ObroFen.Data.ModelRow
            
            Public Sub New(ByVal table As GESCHLECHTTable)
                MyBase.New(table)
            End Sub
            
            Public Property PKEY As String
                Get
                    ' CType throws InvalidCastException when _container is not a GESCHLECHTTable.
                    Return Me.Get(Of String)(CType(Me._container,GESCHLECHTTable).PKEYColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,GESCHLECHTTable).PKEYColumn, value)
                End Set
            End Property
            
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,GESCHLECHTTable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,GESCHLECHTTable).REFPKEYColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' The Integer IDX column, read and written through the generic Integer overloads.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container,GESCHLECHTTable).IDXColumn)
                End Get
                Set
                    Me.Set(Of Integer)(CType(Me._container,GESCHLECHTTable).IDXColumn, value)
                End Set
            End Property
            
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,GESCHLECHTTable).VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,GESCHLECHTTable).VALUEColumn, value)
                End Set
            End Property
            
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,GESCHLECHTTable).VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,GESCHLECHTTable).VALUEFICColumn, value)
                End Set
            End Property
            
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,GESCHLECHTTable).VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,GESCHLECHTTable).VALUEQMODEColumn, value)
                End Set
            End Property
            
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,GESCHLECHTTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,GESCHLECHTTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,GESCHLECHTTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,GESCHLECHTTable).VALUEDBColumn, value)
                End Set
            End Property
        
            ''' <summary>
            ''' Backs VALUE1Column, which carries the "GALBETO" ColFunction tag.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,GESCHLECHTTable).VALUE1Column)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,GESCHLECHTTable).VALUE1Column, value)
                End Set
            End Property
            
            Public Property VALUE2 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,GESCHLECHTTable).VALUE2Column)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,GESCHLECHTTable).VALUE2Column, value)
                End Set
            End Property
            
            Public Property VALUE3 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,GESCHLECHTTable).VALUE3Column)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,GESCHLECHTTable).VALUE3Column, value)
                End Set
            End Property
            
            Public Property VALUE4 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,GESCHLECHTTable).VALUE4Column)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,GESCHLECHTTable).VALUE4Column, value)
                End Set
            End Property
            
            ''' <summary>
            ''' Backs VALUE5Column, tagged "TOOLTIP" in AddColumns.
            ''' </summary>
            Public Property VALUE5 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,GESCHLECHTTable).VALUE5Column)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,GESCHLECHTTable).VALUE5Column, value)
                End Set
            End Property
        
        End Class
        
    End Class
    
    Partial Public Class SPRSLTable
        Inherits ObroFen.Data.Specialized.ModelTable
        
        ''' <summary>
        ''' Protected constructor for the table named "SPRSL". It follows the same sequence as the
        ''' other tables: create columns, flag PKEY as key, call AddColumns, call InitClass.
        ''' </summary>
        Protected Sub New()
            MyBase.New("SPRSL")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            Me.PKEYColumn.IsPKey = true
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            ' IDX again gets 0 where the string columns get Nothing.
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ' Column creation stops at VALUEDB. No VALUE1 to VALUE5 columns are created here.
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' AddColumns runs only after the eight columns above are assigned, and InitClass
            ' follows it.
            Me.AddColumns
            Me.InitClass
        End Sub
        
    
    End Class
    
    #End Region
    
End Class
End Namespace
