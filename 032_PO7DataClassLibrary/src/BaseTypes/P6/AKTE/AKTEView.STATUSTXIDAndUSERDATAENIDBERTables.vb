' Declares typed table and row classes nested in AKTEView for the STATUSTX, STATUSTXID,
' USERDATAENIDBER and USERDATZUIDBER tables. Each table keeps its columns as ReadOnly ModelColumn
' fields. Its constructor registers them through AddColumns before InitClass runs, and the table
' reports its row class and a detail TableKind to the base ModelTable. NewRow builds each row and
' passes it through InitRow, so the primary key column is filled from the row's RowIdentifier
' before the caller gets the row. Row properties reach back to their table through _container and
' use the inherited Get and Set with the matching column object, so they only work while that
' container is of the expected table type.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.AKTE
    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class STATUSTXTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class STATUSTXRow
                Inherits ObroFen.Data.ModelRow

                Public Property VALUE() As String
                    Get
                        ' DirectCast throws InvalidCastException if the row's container is not a
                        ' STATUSTXTable; the column object itself, not a column name, selects the
                        ' value that Get returns.
                        Return Me.Get(DirectCast(_container, STATUSTXTable).VALUEColumn)
                    End Get
                    Set
                        ' value is the implicit setter parameter and is passed unchanged to the
                        ' inherited Set; this accessor does no checking or conversion of its own.
                        Me.Set(DirectCast(_container, STATUSTXTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern as VALUE, differing only in the column field read from the table;
                ''' the remaining accessors in this row follow it too.
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, STATUSTXTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, STATUSTXTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, STATUSTXTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, STATUSTXTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, STATUSTXTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, STATUSTXTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, STATUSTXTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, STATUSTXTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class 'STATUSTXRow
        End Class 'STATUSTXTable

        'TABLE STATUSTXID
        Public Class STATUSTXIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column objects are created per table instance as field initializers. VB runs
            ''' these right after MyBase.New returns, so they already exist when the constructor
            ''' calls AddColumns. PKEYColumn is the only column in this table flagged IsPKey. There
            ''' are ten columns in all: PKEY, REFPKEY, the Integer IDX and seven further String
            ''' columns.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' The Integer column passes 0 where the String columns pass Nothing; in VB, Nothing
            ''' converted to Integer is also 0, so either spelling gives the same value here.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 and VALUE2 are declared like the other String columns and differ only in the
            ''' ColFunction tags that AddColumns sets on them.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)

            'Constructor
            Protected Sub New()
                ' This is the path Clone uses: the base receives only the table name and no parent
                ' table.
                MyBase.New("STATUSTXID")
                ' Columns are registered first, so InitClass runs only after all ten columns are
                ' in Columns.
                AddColumns()
                InitClass()
            End Sub

            'TABLE STATUSTXID Child Constructor
            Public Sub New(ByVal parentTable As AKTETable)
                ' Child construction under an AKTETable uses the same table name and the same two
                ' follow-up calls as the parameterless path, so both paths produce the same column
                ' layout.
                MyBase.New("STATUSTXID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh, parentless STATUSTXIDTable through the protected constructor, hands
            ''' it to the inherited InitClone and returns its result. Because the column fields are
            ''' per instance, the copy works with its own column objects rather than the source's.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New STATUSTXIDTable())
            End Function

            ''' <summary>
            ''' Registers the declared columns in a fixed order: PKEY is first, IDX third and VALUE2
            ''' tenth and last. Only the two constructors call it.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(VALUE1Column)
                ' The tag is written after the column has been added, under the key ColFunction.
                ' Only VALUE1 (ID1) and VALUE2 (ID2) receive one; this code gives the other eight
                ' columns no such entry.
                VALUE1Column.ExtendedProperties("ColFunction") = "ID1"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "ID2"
            End Sub

            ''' <summary>
            ''' NewRow calls this on each freshly built row. It copies the row's RowIdentifier into
            ''' whatever column the base reports as PrimaryKeyColumn and returns the same row
            ''' object, so a new row already has a key without the caller setting PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                'set the PrimaryKey on new:
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Me is passed to the row constructor. The result is typed only as ModelRowBase,
                ' so callers must cast to STATUSTXIDRow to use the typed properties.
                Return InitRow(New STATUSTXIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Must name the same class that NewRow constructs; both use STATUSTXIDRow.
                    Return GetType(STATUSTXIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Reported as detail whichever constructor was used, including the parentless
                    ' one that Clone relies on.
                    Return PatConstants.enumTableKind.detail
                End Get
            End Property


            'STATUSTXID ROW:
            Public Class STATUSTXIDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' NewRow passes Me here; the table given is handed straight to the ModelRow base.
                ''' </summary>
                Public Sub New(ByVal table As STATUSTXIDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY may hold the RowIdentifier that InitRow copied when PKEYColumn is the
                ''' base's PrimaryKeyColumn; assigning it later replaces that key.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, STATUSTXIDTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, STATUSTXIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, STATUSTXIDTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, STATUSTXIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the one Integer accessor; its value goes through Get and Set like the
                ''' String ones, typed by IDXColumn.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, STATUSTXIDTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, STATUSTXIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The cast to STATUSTXIDTable fails with InvalidCastException if the row's
                ''' container is any other table type, including STATUSTXTable, even though that
                ''' table has columns with the same names.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container, STATUSTXIDTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, STATUSTXIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, STATUSTXIDTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, STATUSTXIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, STATUSTXIDTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, STATUSTXIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, STATUSTXIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, STATUSTXIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, STATUSTXIDTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, STATUSTXIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 and VALUE2 read the columns that AddColumns tags ID1 and ID2; the
                ''' accessors themselves treat them like any other String column.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(DirectCast(_container, STATUSTXIDTable).VALUE1Column)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, STATUSTXIDTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2() As String
                    Get
                        Return Me.Get(DirectCast(_container, STATUSTXIDTable).VALUE2Column)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, STATUSTXIDTable).VALUE2Column, value)
                    End Set
                End Property
            End Class 'STATUSTXIDRow
        End Class 'STATUSTXIDTable

        'TABLE USERDATAENIDBER
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Follows the same rules as STATUSTXIDTable: column objects per instance, PKEY the
            ''' only IsPKey column, IDX the only Integer column. There are thirteen columns: PKEY,
            ''' REFPKEY and IDX, then an ID group and a VALUE group of five String columns each.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' The ID columns mirror the VALUE columns suffix for suffix: FIC, QMODE, INFOCONDPARAM
            ''' and DB.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            'Constructor
            Protected Sub New()
                ' Parentless path, reached through Clone; it takes the same three steps in the
                ' same order as the child constructor.
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub

            'TABLE USERDATAENIDBER Child Constructor
            Public Sub New(ByVal parentTable As AKTETable)
                ' The child of an AKTETable gets the same name and layout as a clone; AddColumns
                ' must come before InitClass here as well.
                MyBase.New("USERDATAENIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Returns whatever the inherited InitClone makes of a new, parentless
                ' USERDATAENIDBERTable that owns its own column objects.
                Return InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' Unlike in STATUSTXIDTable, no column gets a ColFunction tag here. The thirteen
            ''' columns are added in declaration order, so PKEY is first, IDColumn fourth and
            ''' VALUEDB thirteenth.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Same key rule as in STATUSTXIDTable: the row's RowIdentifier goes into the base's
            ''' PrimaryKeyColumn, and the row is returned unchanged otherwise.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                'set the PrimaryKey on new:
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The result is typed as ModelRowBase; cast it to USERDATAENIDBERRow to reach the
                ' typed properties.
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Must match the class that NewRow builds.
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' The same detail kind as STATUSTXIDTable, for both constructors.
                    Return PatConstants.enumTableKind.detail
                End Get
            End Property


            'USERDATAENIDBER ROW:
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' NewRow passes Me here.
                ''' </summary>
                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Integer property in this row; it is typed by IDXColumn.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The five ID properties and the five VALUE properties below have the same shape
                ''' and differ only in the column they pass to Get and Set.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' As in every accessor here, the cast requires a USERDATAENIDBERTable container
                ''' and throws InvalidCastException otherwise.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class 'USERDATAENIDBERRow
        End Class 'USERDATAENIDBERTable

        'TABLE USERDATZUIDBER
        Partial Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


            'Constructor
            Protected Sub New()
                ' USERDATZUIDBERTable uses the same construction order as the other tables: the
                ' base receives the table name, then AddColumns runs, then InitClass.
                MyBase.New("USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub

        End Class 'USERDATZUIDBERTable
    End Class 'AKTEView
End Namespace
