' Declares four tables of the XDOC view, LAN, SCOPE, PASSAGES and S564PKEY, which share one
' eight-column layout: a string key PKEY, a string REFPKEY, an integer IDX, and VALUE plus four
' more VALUE-prefixed strings. Each table is built against a parent XDOCTable, registers its
' column objects in a fixed order, and creates rows through NewRow, which passes a typed row
' through InitRow so the key is filled from the row's RowIdentifier. The nested row classes hold
' no values of their own: every property reads or writes through the base Get/Set using the column
' object found on the owning table. Clone hands a fresh instance to InitClone.
Imports Lib04.XmlHelpers04
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ColumnInfosDump

Namespace BaseTypes.PO.XDOC
Partial Public Class XDOCView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class LANTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The column objects are instance fields, not shared ones, so each table object, clones
        ''' included, owns its own set, and rows reach them by casting their container back to this
        ''' table class. PKEY is the one column of the eight flagged IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the only non-string column and takes 0 as its second argument, where every string
        ''' column takes Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Column field initializers run right after MyBase.New, so all eight column objects
        ''' already exist when AddColumns adds them, and InitClass is then called with the full
        ''' column set registered.
        ''' </summary>
        Sub New(parentTable As XDOCTable)
            MyBase.New("LAN", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Passes a new LAN table into InitClone and returns its result, typed as the base
        ''' ObroFen.Data.ModelTable rather than LANTable, so callers cast back to use the typed
        ''' columns.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New LANTable())
        End Function

        ''' <summary>
        ''' The order here fixes column order in Columns: PKEY, REFPKEY, IDX, VALUE, VALUEFIC,
        ''' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. A column field left out of this list would
        ''' still exist as a field but would not be in the table's Columns collection.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Every row made by NewRow passes through here, so a new row starts with its primary key
        ''' equal to its RowIdentifier instead of the PKEY default of Nothing. A later write to PKEY
        ''' through the row property overwrites that value.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Binds the new LANRow to this table, which its property accessors depend on, and returns
        ''' it through InitRow with the key already set. The declared return type is the broader
        ''' ModelRowBase, so callers cast to LANRow to use the typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New LANRow(Me))
        End Function

        ''' <summary>
        ''' Names the same class that NewRow instantiates; the two must change together if the row
        ''' class is replaced.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LANRow)
            End Get
        End Property

        ''' <summary>
        ''' Fixed value, the same for every instance of this table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.LoadedFromModel
            End Get
        End Property

        ''' <summary>
        ''' Typed wrapper over the base row: each property below looks up its column on the table
        ''' held in _container and delegates to Get or Set, adding no checks or conversions of its
        ''' own.
        ''' </summary>
        Public Class LANRow
            Inherits ObroFen.Data.ModelRow

            Sub New(table As LANTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' The cast of _container to LANTable happens on every get and set; a row whose
            ''' container is another table class fails here with InvalidCastException instead of
            ''' returning a value.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LANTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LANTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The type argument Integer matches IDXColumn's declared type; the string properties
            ''' use String to match their ModelColumn(Of String) columns.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, LANTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, LANTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LANTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LANTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LANTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LANTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last of the eight accessors, one for each column AddColumns registers, in the same
            ''' order.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, LANTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LANTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Same eight columns as LAN under the table name SCOPE. Rows are not interchangeable between
    ''' the two, because each row's accessors cast the container to their own table class.
    ''' </summary>
    Public Class SCOPETable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Parentless constructor, protected so that outside code must go through the XDOCTable
        ''' constructor; Clone uses it to make the instance it passes to InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("SCOPE")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Usual path: names the table SCOPE, attaches it to the given parent, then adds columns
        ''' before InitClass, the same order the parentless constructor follows.
        ''' </summary>
        Sub New(parentTable As XDOCTable)
            MyBase.New("SCOPE", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy starts from the parentless constructor, so only what InitClone itself copies or
        ''' sets carries over from this table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New SCOPETable())
        End Function

        ''' <summary>
        ''' Keep this list in step with the field declarations above; the row accessors only reach
        ''' columns through these fields.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Same key rule as LAN: the new row's PrimaryKeyColumn takes its RowIdentifier before any
        ''' caller code runs.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a SCOPERow bound to this table so its accessors resolve SCOPETable columns.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New SCOPERow(Me))
        End Function

        ''' <summary>
        ''' Must stay the class NewRow constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(SCOPERow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.LoadedFromModel
            End Get
        End Property

        ''' <summary>
        ''' Like LANRow, stores nothing itself; values live behind the base Get/Set and the
        ''' SCOPETable column objects.
        ''' </summary>
        Public Class SCOPERow
            Inherits ObroFen.Data.ModelRow

            Sub New(table As SCOPETable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Casts _container to SCOPETable on each call; a row held by a table of another class
            ''' throws InvalidCastException here.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, SCOPETable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, SCOPETable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, SCOPETable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, SCOPETable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer column, read and written with the Integer type argument.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, SCOPETable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, SCOPETable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, SCOPETable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, SCOPETable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, SCOPETable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, SCOPETable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, SCOPETable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, SCOPETable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, SCOPETable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, SCOPETable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, SCOPETable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, SCOPETable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class


    ''' <summary>
    ''' Third copy of the layout, under the table name PASSAGES, with both a parentless and a
    ''' parent-bound constructor like SCOPE.
    ''' </summary>
    Public Class PASSAGESTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Used only through Clone in this class, giving InitClone a table with no parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("PASSAGES")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Names the table PASSAGES and links it to the parent XDOCTable before columns are added
        ''' and InitClass runs.
        ''' </summary>
        Sub New(parentTable As XDOCTable)
            MyBase.New("PASSAGES", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns whatever InitClone produces from the new parentless table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PASSAGESTable())
        End Function

        ''' <summary>
        ''' Same eight columns in the same order as the other tables in this view.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Overwrites the PKEY default of Nothing with the row's RowIdentifier, so new PASSAGES
        ''' rows never start with a null key through NewRow.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a PASSAGESRow bound to this table and fills its key through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New PASSAGESRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PASSAGESRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.LoadedFromModel
            End Get
        End Property

        ''' <summary>
        ''' Typed access to a PASSAGES row; all state goes through the base Get/Set.
        ''' </summary>
        Public Class PASSAGESRow
            Inherits ObroFen.Data.ModelRow

            Sub New(table As PASSAGESTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Casts the container to PASSAGESTable on every access to find the column object.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, PASSAGESTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, PASSAGESTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, PASSAGESTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, PASSAGESTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer accessor for IDX; the other accessors here use String.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, PASSAGESTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, PASSAGESTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, PASSAGESTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, PASSAGESTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, PASSAGESTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, PASSAGESTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, PASSAGESTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, PASSAGESTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, PASSAGESTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, PASSAGESTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, PASSAGESTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, PASSAGESTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class S564PKEYTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Fourth table, named S564PKEY, with the same eight columns and construction steps as the
        ''' others; its row class differs in exposing fewer typed properties.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Parentless constructor used by Clone; outside code builds the table through the
        ''' parent-bound constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("S564PKEY")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Names the table S564PKEY, attaches it to the parent, registers all eight columns, then
        ''' calls InitClass.
        ''' </summary>
        Sub New(parentTable As XDOCTable)
            MyBase.New("S564PKEY", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' New parentless S564PKEY table handed to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New S564PKEYTable())
        End Function

        ''' <summary>
        ''' All eight columns are registered here even though the row class below declares
        ''' properties for only four of them.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' As in the other tables, new rows get their RowIdentifier as primary key.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates an S564PKEYRow bound to this table, so the row's casts to S564PKEYTable succeed.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New S564PKEYRow(Me))
        End Function

        ''' <summary>
        ''' Matches the class created in NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(S564PKEYRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.LoadedFromModel
            End Get
        End Property

        Partial Public Class S564PKEYRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' This row declares properties for four of the table's eight columns: PKEY, REFPKEY,
            ''' IDX and VALUE.
            ''' </summary>
            Sub New(table As S564PKEYTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Casts _container to S564PKEYTable on every get and set, failing with
            ''' InvalidCastException for a row owned by a table of another class.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, S564PKEYTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, S564PKEYTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, S564PKEYTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, S564PKEYTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer accessor, matching IDXColumn's type.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, S564PKEYTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, S564PKEYTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last typed property on this row; VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and
            ''' VALUEDB are registered on the table but have no accessor in this row class.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, S564PKEYTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, S564PKEYTable).VALUEColumn, value)
                End Set
            End Property

        End Class

    End Class

End Class
End Namespace
