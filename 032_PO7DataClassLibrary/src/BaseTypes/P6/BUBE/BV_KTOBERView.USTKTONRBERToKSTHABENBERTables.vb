' Defines four nested table types inside the BV_KTOBERView model view: USTKTONRBER, KSTSOLLBER,
' KSTHABENBER and BUNETTOBER. They share one column layout: a string PKEY flagged as primary key,
' a string REFPKEY, an Int32 IDX and five string VALUE columns. Each table can be built standalone
' or under a BV_KTOBERTable parent, and both constructors register the column objects before
' calling InitClass. In the first three tables, NewRow wraps a typed row object in InitRow, which
' copies the row's identifier into the primary key. Typed rows expose each column as a property
' that reads and writes through the owning table's column fields.
Namespace BaseTypes.P6.BUBE
Partial Public Class BV_KTOBERView
    Inherits Global.ObroFen.Data.Specialized.ModelView


    '*** Reihe USTKTONRBER ***

    Partial Public Class USTKTONRBERTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' The constructor is protected, so outside code has to pass a parent table. Clone uses it
        ''' to get a detached instance. VB runs the column field initializers right after
        ''' MyBase.New, so the column objects already exist when AddColumns registers them.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USTKTONRBER")
            AddColumns()
            ' InitClass runs only after all eight columns are in Columns. Swapping these two calls
            ' would run it against a column list that lacks them.
            InitClass()
        End Sub


        ''' <summary>
        ''' Used when the table belongs to a BV_KTOBERTable. The base receives the same table name
        ''' plus the parent, and column setup then follows the same order as in the protected
        ''' constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As Global.PO7DataClassLibrary.BaseTypes.P6.BUBE.BV_KTOBERView.BV_KTOBERTable)
            MyBase.New("USTKTONRBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy is made through the protected constructor, so it starts with no parent and with
        ''' its own new column objects. Whatever InitClone produces from it is returned unchanged.
        ''' </summary>
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Dim targetTable As Global.PO7DataClassLibrary.BaseTypes.P6.BUBE.BV_KTOBERView.USTKTONRBERTable = New USTKTONRBERTable
            Return InitClone(targetTable)
        End Function


        '*** Columns ***

        Protected Sub AddColumns()
            ' Adding the columns appends them in this sequence, with PKEY first, IDX third and
            ' VALUEDB last.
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
        ''' The base prepares the row first. Then the row's RowIdentifier is written into
        ''' PrimaryKeyColumn, so a row from NewRow carries a key before the caller sets anything.
        ''' PKEYColumn is the only column here created with IsPKey = True.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            MyBase.InitRow(result)
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' NewRow has to create the typed row rather than a plain ModelRow. That lets callers cast
        ''' the result to USTKTONRBERRow and use its properties, and InitRow still stamps the key on
        ''' it.
        ''' </summary>
        Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
            Return InitRow(New USTKTONRBERRow(Me))
        End Function

        ''' <summary>
        ''' RowType names the same class that NewRow instantiates. Keep the two in step if the row
        ''' class changes.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USTKTONRBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports NineFieldPlusPrimaryKey as the layout kind. The KSTSOLLBER and KSTHABENBER
        ''' tables below return the same value.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.NineFieldPlusPrimaryKey
            End Get
        End Property

        ''' <summary>
        ''' Each property reads or writes exactly one column of the owning table through Get and
        ''' Set, with no validation or conversion logic of its own.
        ''' </summary>
        Public Class USTKTONRBERRow
            Inherits Global.ObroFen.Data.ModelRow


            ''' <summary>
            ''' The accessors cast _container to USTKTONRBERTable with DirectCast, which throws if
            ''' the container is any other type. This constructor only accepts a table of that type.
            ''' </summary>
            Public Sub New(ByVal table As USTKTONRBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' PKEY already holds the row identifier once InitRow has run. Assigning it
                    ' through the setter replaces that value.
                    Return Me.Get(DirectCast(_container, USTKTONRBERTable).PKEYColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, USTKTONRBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, USTKTONRBERTable).REFPKEYColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, USTKTONRBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is the only property typed Integer. It is backed by the Int32 column, while
            ''' every other property maps to a String column.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(_container, USTKTONRBERTable).IDXColumn)
                End Get
                Set(value As System.Int32)
                    Me.Set(DirectCast(_container, USTKTONRBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, USTKTONRBERTable).VALUEColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, USTKTONRBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, USTKTONRBERTable).VALUEFICColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, USTKTONRBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, USTKTONRBERTable).VALUEQMODEColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, USTKTONRBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, USTKTONRBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, USTKTONRBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, USTKTONRBERTable).VALUEDBColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, USTKTONRBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
        '*** End of USTKTONRBERRow ***

        Public ReadOnly PKEYColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' These column objects are instance fields, so every table object, clones included, gets
        ''' its own ModelColumn set rather than sharing one. Each is constructed with Nothing as its
        ''' second argument.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        ''' <summary>
        ''' The Int32 type parameter matches the Integer type of the IDX row property. Changing one
        ''' without the other breaks the typed accessor.
        ''' </summary>
        Public ReadOnly IDXColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", Nothing)
        Public ReadOnly VALUEColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)
    End Class
    '*** End of USTKTONRBERTable ***

    '*** Reihe KSTSOLLBER ***

    Public Class KSTSOLLBERTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' Same construction path as USTKTONRBERTable. The base gets the name KSTSOLLBER, then the
        ''' columns are added, then InitClass runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("KSTSOLLBER")
            AddColumns()
            InitClass()
        End Sub


        ''' <summary>
        ''' A parent must be a BV_KTOBERTable. The name string passed here is the only thing that
        ''' tells this table apart from its siblings at construction time.
        ''' </summary>
        Public Sub New(ByVal parentTable As Global.PO7DataClassLibrary.BaseTypes.P6.BUBE.BV_KTOBERView.BV_KTOBERTable)
            MyBase.New("KSTSOLLBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Declaring targetTable as KSTSOLLBERTable ensures the clone keeps the typed row class and
        ''' column fields, not a generic table.
        ''' </summary>
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Dim targetTable As Global.PO7DataClassLibrary.BaseTypes.P6.BUBE.BV_KTOBERView.KSTSOLLBERTable = New KSTSOLLBERTable
            Return InitClone(targetTable)
        End Function


        '*** Columns ***

        Protected Sub AddColumns()
            ' Keeps the same column sequence as the USTKTONRBER table, so rows of the three tables
            ' line up column for column.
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
        ''' The key is assigned after MyBase.InitRow returns. If it were assigned earlier, anything
        ''' the base writes during initialization could overwrite it.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            MyBase.InitRow(result)
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Returns the row after InitRow has set its primary key. The row is typed as ModelRowBase
        ''' here, so callers cast it to KSTSOLLBERRow.
        ''' </summary>
        Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
            Return InitRow(New KSTSOLLBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(KSTSOLLBERRow)
            End Get
        End Property

        ''' <summary>
        ''' The same layout kind as the other tables in this file, consistent with their identical
        ''' column lists.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.NineFieldPlusPrimaryKey
            End Get
        End Property

        ''' <summary>
        ''' The row class mirrors USTKTONRBERRow but casts to KSTSOLLBERTable. A row created for one
        ''' of these tables cannot be read through the other's row class.
        ''' </summary>
        Public Class KSTSOLLBERRow
            Inherits Global.ObroFen.Data.ModelRow


            Public Sub New(ByVal table As KSTSOLLBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' Reads PKEYColumn of this row's own table, which holds the identifier copied
                    ' in by InitRow.
                    Return Me.Get(DirectCast(_container, KSTSOLLBERTable).PKEYColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, KSTSOLLBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, KSTSOLLBERTable).REFPKEYColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, KSTSOLLBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    ' The Integer property reads the Int32 IDX column of the owning table.
                    Return Me.Get(DirectCast(_container, KSTSOLLBERTable).IDXColumn)
                End Get
                Set(value As System.Int32)
                    Me.Set(DirectCast(_container, KSTSOLLBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, KSTSOLLBERTable).VALUEColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, KSTSOLLBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, KSTSOLLBERTable).VALUEFICColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, KSTSOLLBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, KSTSOLLBERTable).VALUEQMODEColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, KSTSOLLBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, KSTSOLLBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, KSTSOLLBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, KSTSOLLBERTable).VALUEDBColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, KSTSOLLBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
        '*** End of KSTSOLLBERRow ***

        Public ReadOnly PKEYColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Column fields are declared after the nested row class, but VB initializes instance
        ''' fields before the constructor body regardless of where they are written.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", Nothing)
        Public ReadOnly VALUEColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)
    End Class
    '*** End of KSTSOLLBERTable ***

    '*** Reihe KSTHABENBER ***

    Public Class KSTHABENBERTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' Parameterless path for KSTHABENBER, used only from inside the class, for example by
        ''' Clone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("KSTHABENBER")
            AddColumns()
            InitClass()
        End Sub


        ''' <summary>
        ''' The parent-linked constructor that outside code can call. Apart from the name it is
        ''' identical to the other tables' constructors.
        ''' </summary>
        Public Sub New(ByVal parentTable As Global.PO7DataClassLibrary.BaseTypes.P6.BUBE.BV_KTOBERView.BV_KTOBERTable)
            MyBase.New("KSTHABENBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Mirrors the other Clone overrides and yields a detached KSTHABENBERTable prepared by
        ''' InitClone.
        ''' </summary>
        Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
            Dim targetTable As Global.PO7DataClassLibrary.BaseTypes.P6.BUBE.BV_KTOBERView.KSTHABENBERTable = New KSTHABENBERTable
            Return InitClone(targetTable)
        End Function


        '*** Columns ***

        Protected Sub AddColumns()
            ' Eight Columns.Add calls, in the same order as the two tables above.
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
        ''' The row keeps whatever RowIdentifier the base assigned, now also stored as its primary
        ''' key value.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
            MyBase.InitRow(result)
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Builds a KSTHABENBERRow tied to this table and returns it after InitRow has set its key.
        ''' </summary>
        Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
            Return InitRow(New KSTHABENBERRow(Me))
        End Function

        ''' <summary>
        ''' Must match the class created in NewRow so that code creating or checking rows by RowType
        ''' gets KSTHABENBERRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(KSTHABENBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.NineFieldPlusPrimaryKey
            End Get
        End Property

        ''' <summary>
        ''' Typed accessors for KSTHABENBER rows. Each getter and setter resolves the column through
        ''' the container on every call.
        ''' </summary>
        Public Class KSTHABENBERRow
            Inherits Global.ObroFen.Data.ModelRow


            Public Sub New(ByVal table As KSTHABENBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' DirectCast needs the container to be a KSTHABENBERTable. The constructor
                    ' guarantees this for rows created by NewRow.
                    Return Me.Get(DirectCast(_container, KSTHABENBERTable).PKEYColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, KSTHABENBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, KSTHABENBERTable).REFPKEYColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, KSTHABENBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    ' Passes IDXColumn, the Int32 column, so the value stays an integer from table
                    ' to property.
                    Return Me.Get(DirectCast(_container, KSTHABENBERTable).IDXColumn)
                End Get
                Set(value As System.Int32)
                    Me.Set(DirectCast(_container, KSTHABENBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, KSTHABENBERTable).VALUEColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, KSTHABENBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, KSTHABENBERTable).VALUEFICColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, KSTHABENBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, KSTHABENBERTable).VALUEQMODEColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, KSTHABENBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, KSTHABENBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, KSTHABENBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    ' Last column in the registration order, read the same way as the other string
                    ' columns.
                    Return Me.Get(DirectCast(_container, KSTHABENBERTable).VALUEDBColumn)
                End Get
                Set(value As System.String)
                    Me.Set(DirectCast(_container, KSTHABENBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
        '*** End of KSTHABENBERRow ***

        Public ReadOnly PKEYColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Like PKEY, REFPKEY is a string, but it has no IsPKey flag, so InitRow never fills it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", Nothing)
        Public ReadOnly VALUEColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)
    End Class
    '*** End of KSTHABENBERTable ***

    '*** Reihe BUNETTOBER ***

    Partial Public Class BUNETTOBERTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' This class body declares no Clone, NewRow, InitRow, RowType or TableKind override. Its
        ''' constructors still call AddColumns and InitClass in the same order as the other tables.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BUNETTOBER")
            AddColumns()
            InitClass()
        End Sub


        ''' <summary>
        ''' The parent constructor takes a BV_KTOBERTable like its three siblings and passes
        ''' BUNETTOBER as the table name.
        ''' </summary>
        Public Sub New(ByVal parentTable As Global.PO7DataClassLibrary.BaseTypes.P6.BUBE.BV_KTOBERView.BV_KTOBERTable)
            MyBase.New("BUNETTOBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Same eight column fields as the other tables. Their initializers run before the
        ''' constructor body, so they exist by the time AddColumns is called.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is again the only Int32 column in this layout.
        ''' </summary>
        Public ReadOnly IDXColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", Nothing)
        Public ReadOnly VALUEColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' VALUEDB completes the eight-column layout that all four tables share.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New Global.ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)
    End Class
    '*** End of BUNETTOBERTable ***

End Class
'*** End of BV_KTOBERView ***
End Namespace
