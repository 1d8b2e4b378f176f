' Defines three code tables nested in AGEBView. Each pairs a ModelTable subclass with a ModelRow
' subclass whose properties read and write cells through the table's typed column objects. The two
' USERDATA tables create thirteen columns in each constructor, register them in Columns in a fixed
' order and only then call InitClass. ZDIFFTable registers eight columns and builds its rows the
' same way. Every table creates rows through NewRow, which runs the new row through InitRow so its
' primary key cell starts out as the row's RowIdentifier. Clone builds a copy without a parent
' through the protected constructor and hands it to InitClone.
Option Explicit On
Option Infer Off

Imports ObroFen.Data.Generic
Imports PatConstants
Imports PatConstants.enumTableKind

Namespace BaseTypes.P6.AGEB
Partial Public Class AGEBView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class ZDIFFTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Registers the eight ZDIFF columns in Columns. The order of these calls fixes each
        ''' column's position in the collection, with the key column PKEY first and VALUEDB last.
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
        ''' Copies the row's RowIdentifier into the primary key cell, so every row that leaves
        ''' NewRow already carries a key value before a caller sets any field. The same row object
        ''' is returned, which lets NewRow pass it straight back.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a ZDIFFRow bound to this table and seeds its key through InitRow. The declared
        ''' return type is ModelRowBase, so callers cast the result to ZDIFFRow to reach the typed
        ''' properties.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New ZDIFFRow(Me))
        End Function
        ''' <summary>
        ''' Reports the same row class that NewRow instantiates. If the row class is renamed or
        ''' replaced, change both members together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ZDIFFRow)
            End Get
        End Property
        ''' <summary>
        ''' Classes this table as enumTableKind.CodeTable; the other two tables in this file return
        ''' the same kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.CodeTable
            End Get
        End Property
        ''' <summary>
        ''' Typed row that keeps no state of its own. Each property forwards to the ModelRow Get/Set
        ''' helpers, keyed by the matching column object of the owning ZDIFFTable, which is looked
        ''' up on every access.
        ''' </summary>
        Public Class ZDIFFRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Takes the owner as ZDIFFTable, the type that every property below casts _container
            ''' to. ZDIFFTable.NewRow passes Me here.
            ''' </summary>
            Public Sub New(ByVal table As ZDIFFTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Key cell. InitRow has already filled it with RowIdentifier, so assigning a value
            ''' here replaces the generated key.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    ' CType on _container throws InvalidCastException when the container is not a
                    ' ZDIFFTable. Every accessor in this row relies on the same cast.
                    Return Me.Get(Of String)(CType(Me._container, ZDIFFTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, ZDIFFTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Plain string cell; in these code tables its column starts with a default of Nothing.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, ZDIFFTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, ZDIFFTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Read with Get(Of Integer), so the result is a non-nullable Integer and can never
            ''' come back as Nothing, unlike the string properties.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, ZDIFFTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, ZDIFFTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Inside Set, value names the setter parameter, not this property: VB names are
            ''' case-insensitive, and the parameter shadows the property. The cell therefore
            ''' receives the assigned string.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, ZDIFFTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, ZDIFFTable).VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB follow the same pattern, each
            ''' bound to its own column. Writing one leaves the others unchanged.
            ''' </summary>
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, ZDIFFTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, ZDIFFTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, ZDIFFTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, ZDIFFTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, ZDIFFTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, ZDIFFTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The last ZDIFF cell, matching the last column that AddColumns registers.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, ZDIFFTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, ZDIFFTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' Code table with thirteen columns: PKEY, REFPKEY and IDX, then an ID group and a VALUE group
    ''' that share the same suffixes. The column objects are ReadOnly fields, so they can be
    ''' assigned only in a constructor and stay fixed for the table's lifetime.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The only column created with IsPKey = True, in both constructors.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' The only non-string column, and the only one whose default is 0 rather than Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        ''' <summary>
        ''' First column of the ID group. IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB below mirror
        ''' VALUEFIC through VALUEDB suffix by suffix.
        ''' </summary>
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor without a parent table; outside code reaches it only through
        ''' Clone. Each column gets its name and default before AddColumns runs, because AddColumns
        ''' reads these fields and would register Nothing references if it ran first.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")

            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
            Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns()
            ' Called last, after every column is in Columns, so whatever InitClass does with the
            ' table sees the complete column set.
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Builds the same columns as the protected constructor but passes parentTable to the base,
        ''' which ties this table to an AGEBTable. Clone copies through the other constructor, so
        ''' the two column lists must stay identical or a clone would differ in layout.
        ''' </summary>
        Public Sub New(
                ByVal parentTable As AGEBTable)
            MyBase.New("USERDATAENIDBER", parentTable)

            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
            Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns()
            Me.InitClass()

        End Sub

        ''' <summary>
        ''' Creates a new instance with the same columns and no parent, then passes it to InitClone.
        ''' Whatever InitClone returns is the clone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New USERDATAENIDBERTable())
        End Function

        ''' <summary>
        ''' Registers all thirteen columns, PKEY through IDDB and then the VALUE group. Adding,
        ''' removing or reordering calls here changes the order of Columns.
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
        ''' Key seeding as in ZDIFFTable: the new row's RowIdentifier becomes its primary key value,
        ''' so two rows from NewRow hold different keys whenever their identifiers differ.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a USERDATAENIDBERRow owned by this table and seeds its key before returning it
        ''' as ModelRowBase.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New USERDATAENIDBERRow(Me))
        End Function
        ''' <summary>
        ''' Must name the same class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.CodeTable
            End Get
        End Property
        ''' <summary>
        ''' Thirteen typed accessors, one per column. Each one resolves its column through the
        ''' owning USERDATAENIDBERTable at call time.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Accepts only a USERDATAENIDBERTable, which matches the cast in every accessor below.
            ''' </summary>
            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Holds the key that InitRow generated; setting it replaces that key.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Integer cell whose column default is 0, read and written as a non-nullable Integer.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' ID group accessor. Setting ID does not touch VALUE; the two groups are separate
            ''' columns that only share suffixes.
            ''' </summary>
            Public Property ID() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Inside Set, value refers to the setter parameter, because the parameter shadows the
            ''' property of the same name.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The last accessor, bound to the last column that AddColumns registers.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    Partial Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Same thirteen ReadOnly column fields as USERDATAENIDBERTable, assigned only in the
        ''' constructors below.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor used by Clone. Columns must exist before AddColumns registers
        ''' them, and InitClass runs only after both steps.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")

            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
            Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Ties the table to its parent AGEBTable and builds the same column set as the protected
        ''' constructor. Keep both lists in step so clones match.
        ''' </summary>
        Public Sub New(
                ByVal parentTable As AGEBTable)
            MyBase.New("USERDATZUIDBER", parentTable)

            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
            Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Builds a fresh instance without a parent through the protected constructor and returns
        ''' whatever InitClone makes of it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New USERDATZUIDBERTable())
        End Function

        ''' <summary>
        ''' Registration order here is the order of Columns: PKEY, REFPKEY, IDX, the ID group, then
        ''' the VALUE group.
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
        ''' Seeds the primary key cell from RowIdentifier so a new row is keyed before any field is
        ''' set.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Wraps construction and key seeding in one call; callers cast the ModelRowBase result to
        ''' USERDATZUIDBERRow for typed access.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New USERDATZUIDBERRow(Me))
        End Function
        ''' <summary>
        ''' Kept equal to the class that NewRow constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Reports CodeTable, the same kind as the other two tables here.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.CodeTable
            End Get
        End Property
        Partial Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Accepts only a USERDATZUIDBERTable, the type every accessor casts _container to; a
            ''' different container makes those casts throw InvalidCastException.
            ''' </summary>
            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Key cell already filled by InitRow; assigning it overwrites the generated key.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Uses Get(Of Integer), so an unset cell still reads as an Integer, never as Nothing.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' ID group accessors map one-to-one onto the ID columns; writing one never changes its
            ''' VALUE counterpart.
            ''' </summary>
            Public Property ID() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The setter parameter value shadows this property's name, so the assignment stores
            ''' the caller's string in the VALUE cell.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
        End Class
    End Class
End Class
End Namespace
