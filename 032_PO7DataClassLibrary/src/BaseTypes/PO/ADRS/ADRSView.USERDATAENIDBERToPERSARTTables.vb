' Declares three in-memory tables nested in ADRSView (USERDATAENIDBER, LANDSL and PERSART). Each
' pairs a ModelTable subclass with a nested ModelRow subclass that gives typed access to its
' columns. Each table holds its columns as read-only ModelColumn fields, puts them into Columns
' through AddColumns, and then calls InitClass, whether it is built standalone or under a parent
' ADRSTable. New rows go through NewRow, which builds the typed row and passes it to InitRow to
' copy RowIdentifier into the primary key. Row properties cast the row's _container back to its
' table and hand the matching column field to [Get] or [Set]. All three tables share PKEY,
' REFPKEY, IDX and VALUE through VALUEDB; USERDATAENIDBER adds the ID group, and LANDSL adds
' VALUE1 and VALUE2 tagged with ColFunction entries.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.ADRS

    Partial Public Class ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

        '=============================================================================================== USERDATAENIDBER 
        Partial Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            '----------------------------------------------------------------------------------------------- PKEY
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            '----------------------------------------------------------------------------------------------- REFPKEY
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            '----------------------------------------------------------------------------------------------- IDX
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            '----------------------------------------------------------------------------------------------- ID
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            '----------------------------------------------------------------------------------------------- IDFIC
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            '----------------------------------------------------------------------------------------------- IDQMODE
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            '----------------------------------------------------------------------------------------------- IDINFOCONDPARAM
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            '----------------------------------------------------------------------------------------------- IDDB
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            '----------------------------------------------------------------------------------------------- VALUE
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            '----------------------------------------------------------------------------------------------- VALUEFIC
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            '----------------------------------------------------------------------------------------------- VALUEQMODE
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            '----------------------------------------------------------------------------------------------- VALUEINFOCONDPARAM
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            '----------------------------------------------------------------------------------------------- VALUEDB
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)


            ''' <summary>
            ''' Being Protected, this parameterless constructor can be reached only from this class
            ''' and derived classes; Clone uses it to get a fresh instance that has no parent table.
            ''' </summary>
            Protected Sub New()
                ' The table name passed here is the same string the parent-aware constructor
                ' passes, so both construction paths yield a table with one name.
                MyBase.New("USERDATAENIDBER")

                ' VB runs the column field initializers right after MyBase.New returns, so the
                ' ModelColumn objects already exist when AddColumns adds them. AddColumns comes
                ' before InitClass, so Columns already holds all 13 columns when InitClass is
                ' called.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for a table owned by an ADRSTable. It follows the same
            ''' AddColumns-then-InitClass sequence as the parameterless one and differs only in
            ''' passing parentTable to the base constructor.
            ''' </summary>
            Public Sub New(parentTable As ADRSTable)
                MyBase.New("USERDATAENIDBER", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a new instance through the Protected constructor and returns whatever the
            ''' base InitClone gives back for it. Because the column fields are instance fields, the
            ''' copy starts with its own 13 ModelColumn objects and no parent.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable)
            End Function

            ''' <summary>
            ''' Adds the 13 column fields to Columns in the order they are declared. A new column
            ''' needs a field above, an Add call here, and a row property below if callers are to
            ''' reach it by name.
            ''' </summary>
            Protected Sub AddColumns()
                '----------------------------------------------------------------------------------------------- PKEY
                Columns.Add(PKEYColumn)
                '----------------------------------------------------------------------------------------------- REFPKEY
                Columns.Add(REFPKEYColumn)
                '----------------------------------------------------------------------------------------------- IDX
                Columns.Add(IDXColumn)
                '----------------------------------------------------------------------------------------------- ID
                Columns.Add(IDColumn)
                '----------------------------------------------------------------------------------------------- IDFIC
                Columns.Add(IDFICColumn)
                '----------------------------------------------------------------------------------------------- IDQMODE
                Columns.Add(IDQMODEColumn)
                '----------------------------------------------------------------------------------------------- IDINFOCONDPARAM
                Columns.Add(IDINFOCONDPARAMColumn)
                '----------------------------------------------------------------------------------------------- IDDB
                Columns.Add(IDDBColumn)
                '----------------------------------------------------------------------------------------------- VALUE
                Columns.Add(VALUEColumn)
                '----------------------------------------------------------------------------------------------- VALUEFIC
                Columns.Add(VALUEFICColumn)
                '----------------------------------------------------------------------------------------------- VALUEQMODE
                Columns.Add(VALUEQMODEColumn)
                '----------------------------------------------------------------------------------------------- VALUEINFOCONDPARAM
                Columns.Add(VALUEINFOCONDPARAMColumn)
                '----------------------------------------------------------------------------------------------- VALUEDB
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Gives a fresh row its key by storing the row's RowIdentifier under the base
            ''' PrimaryKeyColumn; PKEYColumn is the only column in this table flagged IsPKey. The
            ''' same row object that was passed in is returned, so NewRow can build and initialize
            ''' the row in one expression.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds the typed row bound to this table and runs it through InitRow, so callers get
            ''' a row whose key is already filled. The declared result is ModelRowBase, so callers
            ''' who need the typed properties cast it to USERDATAENIDBERRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Names USERDATAENIDBERRow as the row type. It has to stay the same class that NewRow
            ''' constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' All three tables in this file report InMemory here.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.InMemory
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERDATAENIDBER. Each property pairs one column field of the table
            ''' with the base row's [Get] and [Set] accessors.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Accepts only a USERDATAENIDBERTable, the type that every accessor below casts
                ''' _container to. DirectCast throws InvalidCastException if _container holds any
                ''' other type.
                ''' </summary>
                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                '----------------------------------------------------------------------------------------------- PKEY
                Public Property PKEY As String
                    Get
                        ' Reads are keyed by the column object held on the table instance, not by
                        ' a column name or index.
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set
                        ' Writes pass Value to [Set] with no checks at this level. For a row made
                        ' through NewRow, PKEY already holds the RowIdentifier, so setting it
                        ' replaces that value.
                        [Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- REFPKEY
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- IDX
                Public Property IDX As Integer
                    Get
                        ' IDX is the only Integer property in this row; its column was created
                        ' with 0 as the second constructor argument, where the string columns use
                        ' Nothing.
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- ID
                Public Property ID As String
                    Get
                        ' ID through IDDB appear only in this table within this file. They mirror
                        ' VALUE through VALUEDB with the same suffixes: FIC, QMODE, INFOCONDPARAM
                        ' and DB.
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- IDFIC
                Public Property IDFIC As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- IDQMODE
                Public Property IDQMODE As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- IDINFOCONDPARAM
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- IDDB
                Public Property IDDB As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- VALUE
                Public Property VALUE As String
                    Get
                        ' The VALUE group, from here down to VALUEDB, carries the same column
                        ' names in all three tables of this file.
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- VALUEFIC
                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- VALUEQMODE
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- VALUEINFOCONDPARAM
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- VALUEDB
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class

        End Class

        '=============================================================================================== LANDSL 
        Public Class LANDSLTable
            Inherits ObroFen.Data.Specialized.ModelTable

            '----------------------------------------------------------------------------------------------- PKEY
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            '----------------------------------------------------------------------------------------------- REFPKEY
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            '----------------------------------------------------------------------------------------------- IDX
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            '----------------------------------------------------------------------------------------------- VALUE
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            '----------------------------------------------------------------------------------------------- VALUEFIC
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            '----------------------------------------------------------------------------------------------- VALUEQMODE
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            '----------------------------------------------------------------------------------------------- VALUEINFOCONDPARAM
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            '----------------------------------------------------------------------------------------------- VALUEDB
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            '----------------------------------------------------------------------------------------------- VALUE1
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            '----------------------------------------------------------------------------------------------- VALUE2
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)


            ''' <summary>
            ''' Protected parameterless constructor used by Clone. As in the other tables, it adds
            ''' the columns before calling InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LANDSL")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Parent-aware constructor. After it runs, Columns holds 10 columns, and VALUE1 and
            ''' VALUE2 already carry their ColFunction entries, because AddColumns sets them before
            ''' InitClass is called.
            ''' </summary>
            Public Sub New(parentTable As ADRSTable)
                MyBase.New("LANDSL", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone gets a fresh LANDSLTable through the Protected constructor. The copy's VALUE1
            ''' and VALUE2 columns therefore get their ColFunction entries from AddColumns before
            ''' the instance reaches InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New LANDSLTable)
            End Function

            ''' <summary>
            ''' Adds the 10 LANDSL columns in declaration order. Unlike the other two tables, it
            ''' also writes ExtendedProperties on two of them, each right after that column is
            ''' added.
            ''' </summary>
            Protected Sub AddColumns()
                '----------------------------------------------------------------------------------------------- PKEY
                Columns.Add(PKEYColumn)
                '----------------------------------------------------------------------------------------------- REFPKEY
                Columns.Add(REFPKEYColumn)
                '----------------------------------------------------------------------------------------------- IDX
                Columns.Add(IDXColumn)
                '----------------------------------------------------------------------------------------------- VALUE
                Columns.Add(VALUEColumn)
                '----------------------------------------------------------------------------------------------- VALUEFIC
                Columns.Add(VALUEFICColumn)
                '----------------------------------------------------------------------------------------------- VALUEQMODE
                Columns.Add(VALUEQMODEColumn)
                '----------------------------------------------------------------------------------------------- VALUEINFOCONDPARAM
                Columns.Add(VALUEINFOCONDPARAMColumn)
                '----------------------------------------------------------------------------------------------- VALUEDB
                Columns.Add(VALUEDBColumn)
                '----------------------------------------------------------------------------------------------- VALUE1
                Columns.Add(VALUE1Column)
                ' Tags VALUE1 with a ColFunction entry of "DESC1". The entry is set on every table
                ' instance, since each instance creates its own VALUE1Column.
                VALUE1Column.ExtendedProperties("ColFunction") = "DESC1"
                '----------------------------------------------------------------------------------------------- VALUE2
                Columns.Add(VALUE2Column)
                ' Tags VALUE2 with "DESC2" under the same key. These two are the only ColFunction
                ' entries set in this file.
                VALUE2Column.ExtendedProperties("ColFunction") = "DESC2"
            End Sub

            ''' <summary>
            ''' Uses the same key rule as the other tables: PrimaryKeyColumn receives RowIdentifier,
            ''' and PKEYColumn is the only IsPKey column in LANDSL.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Constructs a LANDSLRow bound to this table and keys it through InitRow before
            ''' returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New LANDSLRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same row class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(LANDSLRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports InMemory, like the other two tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.InMemory
                End Get
            End Property

            ''' <summary>
            ''' Typed row for LANDSL. Besides the shared key, IDX and VALUE-group columns, it
            ''' exposes VALUE1 and VALUE2.
            ''' </summary>
            Public Class LANDSLRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The parameter type matches the LANDSLTable cast used by every accessor in this
                ''' class.
                ''' </summary>
                Public Sub New(table As LANDSLTable)
                    MyBase.New(table)
                End Sub

                '----------------------------------------------------------------------------------------------- PKEY
                Public Property PKEY As String
                    Get
                        ' Each accessor casts _container to LANDSLTable and then picks that
                        ' table's column field. A mismatched container raises InvalidCastException
                        ' from DirectCast.
                        Return [Get](DirectCast(_container, LANDSLTable).PKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, LANDSLTable).PKEYColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- REFPKEY
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, LANDSLTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, LANDSLTable).REFPKEYColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- IDX
                Public Property IDX As Integer
                    Get
                        ' IDX reads and writes an Integer, unlike the string properties around it.
                        Return [Get](DirectCast(_container, LANDSLTable).IDXColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, LANDSLTable).IDXColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- VALUE
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, LANDSLTable).VALUEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, LANDSLTable).VALUEColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- VALUEFIC
                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, LANDSLTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, LANDSLTable).VALUEFICColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- VALUEQMODE
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, LANDSLTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, LANDSLTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- VALUEINFOCONDPARAM
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, LANDSLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, LANDSLTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- VALUEDB
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, LANDSLTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, LANDSLTable).VALUEDBColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- VALUE1
                Public Property VALUE1 As String
                    Get
                        ' VALUE1 is a plain string accessor. Its ColFunction tag lives on the
                        ' column object, not on this property.
                        Return [Get](DirectCast(_container, LANDSLTable).VALUE1Column)
                    End Get
                    Set
                        [Set](DirectCast(_container, LANDSLTable).VALUE1Column, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- VALUE2
                Public Property VALUE2 As String
                    Get
                        ' VALUE2 reads and writes the same way as VALUE1, through its own column
                        ' field.
                        Return [Get](DirectCast(_container, LANDSLTable).VALUE2Column)
                    End Get
                    Set
                        [Set](DirectCast(_container, LANDSLTable).VALUE2Column, Value)
                    End Set
                End Property

            End Class

        End Class

        '=============================================================================================== PERSART 
        Partial Public Class PERSARTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            '----------------------------------------------------------------------------------------------- PKEY
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            '----------------------------------------------------------------------------------------------- REFPKEY
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            '----------------------------------------------------------------------------------------------- IDX
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            '----------------------------------------------------------------------------------------------- VALUE
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            '----------------------------------------------------------------------------------------------- VALUEFIC
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            '----------------------------------------------------------------------------------------------- VALUEQMODE
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            '----------------------------------------------------------------------------------------------- VALUEINFOCONDPARAM
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            '----------------------------------------------------------------------------------------------- VALUEDB
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)


            ''' <summary>
            ''' Protected parameterless constructor used by Clone; it builds a PERSART table with no
            ''' parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("PERSART")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Parent-aware constructor. PERSART has the smallest column set in this file, 8
            ''' columns: PKEY, REFPKEY, IDX and VALUE through VALUEDB.
            ''' </summary>
            Public Sub New(parentTable As ADRSTable)
                MyBase.New("PERSART", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns InitClone applied to a fresh PERSARTTable that already holds its own 8
            ''' columns.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New PERSARTTable)
            End Function

            ''' <summary>
            ''' Adds the 8 columns in declaration order. No extended properties are set here.
            ''' </summary>
            Protected Sub AddColumns()
                '----------------------------------------------------------------------------------------------- PKEY
                Columns.Add(PKEYColumn)
                '----------------------------------------------------------------------------------------------- REFPKEY
                Columns.Add(REFPKEYColumn)
                '----------------------------------------------------------------------------------------------- IDX
                Columns.Add(IDXColumn)
                '----------------------------------------------------------------------------------------------- VALUE
                Columns.Add(VALUEColumn)
                '----------------------------------------------------------------------------------------------- VALUEFIC
                Columns.Add(VALUEFICColumn)
                '----------------------------------------------------------------------------------------------- VALUEQMODE
                Columns.Add(VALUEQMODEColumn)
                '----------------------------------------------------------------------------------------------- VALUEINFOCONDPARAM
                Columns.Add(VALUEINFOCONDPARAMColumn)
                '----------------------------------------------------------------------------------------------- VALUEDB
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Writes RowIdentifier into PrimaryKeyColumn; PKEYColumn is the only IsPKey column in
            ''' this table.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a PERSARTRow for this table and returns it already keyed by InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PERSARTRow(Me))
            End Function

            ''' <summary>
            ''' Matches the row class constructed in NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(PERSARTRow)
                End Get
            End Property

            ''' <summary>
            ''' In-memory, as for the other two tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.InMemory
                End Get
            End Property

            Partial Public Class PERSARTRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Takes only a PERSARTTable, the type the accessors below cast _container to.
                ''' </summary>
                Public Sub New(table As PERSARTTable)
                    MyBase.New(table)
                End Sub

                '----------------------------------------------------------------------------------------------- PKEY
                Public Property PKEY As String
                    Get
                        ' For rows made through NewRow, this holds the RowIdentifier that InitRow
                        ' wrote.
                        Return [Get](DirectCast(_container, PERSARTTable).PKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, PERSARTTable).PKEYColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- REFPKEY
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, PERSARTTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, PERSARTTable).REFPKEYColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- IDX
                Public Property IDX As Integer
                    Get
                        ' IDX is Integer here as well, so the getter returns the column's integer
                        ' value rather than a string.
                        Return [Get](DirectCast(_container, PERSARTTable).IDXColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, PERSARTTable).IDXColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- VALUE
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, PERSARTTable).VALUEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, PERSARTTable).VALUEColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- VALUEFIC
                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, PERSARTTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, PERSARTTable).VALUEFICColumn, Value)
                    End Set
                End Property

                '----------------------------------------------------------------------------------------------- VALUEQMODE
                Public Property VALUEQMODE As String
                    Get
                        ' Follows the same cast-then-column pattern as the other properties; the
                        ' setter passes Value to [Set] unchanged.
                        Return [Get](DirectCast(_container, PERSARTTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, PERSARTTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
