' Nested typed tables of BV_DTABANKBERView, each reporting the List table kind and paired with a
' row class that reads and writes cells through the owning table's ModelColumn fields.
' DTABANKORTBERTable, DTABANKLANDBERTable and DTABANKBLZBERTable build the same eight columns,
' with PKEY flagged as primary key. Each registers them in Columns and then calls InitClass,
' either under a parent BV_DTABANKBERTable or, for Clone, with no parent. New rows come from
' NewRow, which binds a typed row to its table and hands it to InitRow; in the tables that
' override InitRow, that step copies the row's RowIdentifier into the primary key cell. Row
' properties cast _container back to their own table type to reach the column objects, so they
' work only while _container is that table type.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen

Namespace BaseTypes.P6.ADRS

    Partial Public Class BV_DTABANKBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "BV_DTABANKBERView.DTABANKSTRBERTable"
        Partial Public Class DTABANKSTRBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Builds a DTABANKSTRBERRow bound to this table and hands it to InitRow before
            ''' returning it, so a row obtained here has passed the table's row initialisation,
            ''' which constructing the row directly would skip.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                Return InitRow(New DTABANKSTRBERTable.DTABANKSTRBERRow(Me))

            End Function

            ''' <summary>
            ''' Names the class that NewRow instantiates; keep the two in step if the row class is
            ''' renamed or replaced.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_DTABANKBERView.DTABANKSTRBERTable.DTABANKSTRBERRow)
                End Get
            End Property

            ''' <summary>
            ''' All four tables in this view report List as their kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.List
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties forward to the base [Get] or [Set] with the matching
            ''' column object from the owning table; the properties keep no fields of their own.
            ''' </summary>
            Public Class DTABANKSTRBERRow

                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Passes the owning table to ModelRow; go through NewRow instead when the row
                ''' should also pass InitRow.
                ''' </summary>
                Public Sub New(ByVal table As BV_DTABANKBERView.DTABANKSTRBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        ' DirectCast requires _container to be a DTABANKSTRBERTable; a row whose
                        ' container is any other type throws InvalidCastException here and in
                        ' every other accessor of this class.
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKSTRBERTable).PKEYColumn)
                    End Get
                    Set(Value As String)
                        ' Getter and setter name the same column object, so both directions
                        ' address one cell.
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKSTRBERTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKSTRBERTable).REFPKEYColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKSTRBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKSTRBERTable).IDXColumn)
                    End Get
                    Set(Value As Integer)
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKSTRBERTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKSTRBERTable).VALUEColumn)
                    End Get
                    Set(Value As String)
                        ' The setter's parameter is named Value and VB names ignore case, so
                        ' inside this accessor Value means the parameter, not the VALUE property;
                        ' renaming the parameter without changing the body would make this line
                        ' write the property's current value back instead of the new one.
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKSTRBERTable).VALUEColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEFIC through VALUEDB follow the same cast-and-forward pattern, each bound to
                ''' its own column field.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKSTRBERTable).VALUEFICColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKSTRBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKSTRBERTable).VALUEQMODEColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKSTRBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKSTRBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKSTRBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKSTRBERTable).VALUEDBColumn)
                    End Get
                    Set(Value As String)
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKSTRBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class

        End Class
#End Region
#Region "BV_DTABANKBERView.DTABANKORTBERTable"
        ''' <summary>
        ''' List table named DTABANKORTBER that declares its own column fields, both constructors,
        ''' Clone, AddColumns and an InitRow override that fills the primary key.
        ''' </summary>
        Public Class DTABANKORTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column objects are ReadOnly, so they can be assigned only in the constructors
            ''' below; rows and callers address cells through these objects rather than through
            ''' column names.
            ''' </summary>
            Public Readonly PKEYColumn As ModelColumn(Of String)
            Public Readonly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the one Integer column; the other seven hold strings.
            ''' </summary>
            Public Readonly IDXColumn As ModelColumn(Of Integer)
            Public Readonly VALUEColumn As ModelColumn(Of String)
            Public Readonly VALUEFICColumn As ModelColumn(Of String)
            Public Readonly VALUEQMODEColumn As ModelColumn(Of String)
            Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public Readonly VALUEDBColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Parameterless form, used by Clone; it gives the base only the table name and no
            ''' parent table.
            ''' </summary>
            Protected Sub New()
                ' Both constructors pass the same table name; keep them identical when renaming.
                MyBase.New("DTABANKORTBER")
                ' InitRow writes to PrimaryKeyColumn, and PKEY is the only column here created
                ' with IsPKey = True.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns reads the eight fields, so it must run after all of them are
                ' assigned; before that they are still Nothing.
                AddColumns()
                ' InitClass is called last, once Columns holds all eight entries.
                InitClass()
            End Sub

            ''' <summary>
            ''' Used when the table belongs to a BV_DTABANKBERTable, which is passed to the base
            ''' together with the table name.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_DTABANKBERView.BV_DTABANKBERTable)
                MyBase.New("DTABANKORTBER", parentTable)
                ' Repeats the column setup of the parameterless constructor; any column that is
                ' added, removed or retyped must change in both, or tables built by Clone would
                ' not match tables built with a parent.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates an empty instance through the protected parameterless constructor, then lets
            ''' the base InitClone fill it; no parent table argument is given to that instance's
            ''' constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New DTABANKORTBERTable())

            End Function


            ''' <summary>
            ''' Adds the fields in a fixed order, PKEY first and VALUEDB last; each constructor
            ''' calls it exactly once.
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

            End Sub


            ''' <summary>
            ''' Overrides the step that NewRow calls: it stamps the row's RowIdentifier into the
            ''' primary key cell and returns the same row object, so the caller of NewRow receives
            ''' it with the key already set.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' The row's indexer writes through PrimaryKeyColumn; for example, a new row whose
                ' RowIdentifier is r has r in its key cell before NewRow returns.
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' Binds a new DTABANKORTBERRow to this table and passes it through InitRow, so the
            ''' returned row already carries its key.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                Return InitRow(New DTABANKORTBERTable.DTABANKORTBERRow(Me))

            End Function

            ''' <summary>
            ''' Must name the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_DTABANKBERView.DTABANKORTBERTable.DTABANKORTBERRow)
                End Get
            End Property

            ''' <summary>
            ''' List kind, like the other tables of this view.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.List
                End Get
            End Property

            ''' <summary>
            ''' Cast-and-forward accessors over the eight column fields of DTABANKORTBERTable.
            ''' </summary>
            Public Class DTABANKORTBERRow

                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Accessors reach their columns through _container by casting it to
                ''' DTABANKORTBERTable, which is the type this constructor accepts.
                ''' </summary>
                Public Sub New(ByVal table As BV_DTABANKBERView.DTABANKORTBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        ' Throws InvalidCastException if _container is not a DTABANKORTBERTable.
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKORTBERTable).PKEYColumn)
                    End Get
                    Set
                        ' Set has no parameter list, so Value is the implicit parameter; inside
                        ' every setter of this class it means the new value, not the VALUE
                        ' property.
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKORTBERTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKORTBERTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKORTBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        ' IDX reads and writes the Integer column, so no string conversion is
                        ' involved on either side.
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKORTBERTable).IDXColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKORTBERTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKORTBERTable).VALUEColumn)
                    End Get
                    Set
                        ' Value here is the incoming value, because the setter parameter takes
                        ' precedence over the property VALUE whose name differs only in case.
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKORTBERTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKORTBERTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKORTBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKORTBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKORTBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKORTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKORTBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKORTBERTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKORTBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class

        End Class
#End Region
#Region "BV_DTABANKBERView.DTABANKLANDBERTable"
        ''' <summary>
        ''' Same layout and behaviour as DTABANKORTBERTable, differing only in the table name
        ''' DTABANKLANDBER and its row class; keep the two in step when the shared layout changes.
        ''' </summary>
        Public Class DTABANKLANDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ReadOnly column objects, assigned only in the two constructors below.
            ''' </summary>
            Public Readonly PKEYColumn As ModelColumn(Of String)
            Public Readonly REFPKEYColumn As ModelColumn(Of String)
            Public Readonly IDXColumn As ModelColumn(Of Integer)
            Public Readonly VALUEColumn As ModelColumn(Of String)
            Public Readonly VALUEFICColumn As ModelColumn(Of String)
            Public Readonly VALUEQMODEColumn As ModelColumn(Of String)
            Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public Readonly VALUEDBColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Parameterless form for Clone; no parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DTABANKLANDBER")
                ' PKEY is again the only column created with IsPKey = True.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' Columns are registered only after every field exists; InitClass follows.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Parent-table constructor; it must build exactly the same columns as the
            ''' parameterless one, or clones would differ from their sources.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_DTABANKBERView.BV_DTABANKBERTable)
                MyBase.New("DTABANKLANDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies through the parameterless constructor and the base InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New DTABANKLANDBERTable())

            End Function


            ''' <summary>
            ''' Fixed registration order, PKEY first and VALUEDB last, called once per constructor.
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

            End Sub


            ''' <summary>
            ''' Fills the primary key cell from RowIdentifier for each row that NewRow passes in,
            ''' then returns that same row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' New rows always pass through InitRow here, so none leaves NewRow without its key.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                Return InitRow(New DTABANKLANDBERTable.DTABANKLANDBERRow(Me))

            End Function

            ''' <summary>
            ''' Must match the row class created by NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_DTABANKBERView.DTABANKLANDBERTable.DTABANKLANDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports List, as the other three tables do.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.List
                End Get
            End Property

            ''' <summary>
            ''' Typed accessors that reach DTABANKLANDBERTable's columns through _container.
            ''' </summary>
            Public Class DTABANKLANDBERRow

                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Accessors cast _container to DTABANKLANDBERTable, the type this constructor
                ''' accepts.
                ''' </summary>
                Public Sub New(ByVal table As BV_DTABANKBERView.DTABANKLANDBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        ' A container of any other type makes this cast throw
                        ' InvalidCastException.
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKLANDBERTable).PKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKLANDBERTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKLANDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKLANDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        ' Integer-typed access to the IDX column.
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKLANDBERTable).IDXColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKLANDBERTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKLANDBERTable).VALUEColumn)
                    End Get
                    Set
                        ' Value is the implicit setter parameter, not the VALUE property.
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKLANDBERTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKLANDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKLANDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKLANDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKLANDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKLANDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKLANDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKLANDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKLANDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class

        End Class
#End Region
#Region "BV_DTABANKBERView.DTABANKBLZBERTable"
        Partial Public Class DTABANKBLZBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Column fields for DTABANKBLZBER, the same eight as in the two tables above.
            ''' </summary>
            Public Readonly PKEYColumn As ModelColumn(Of String)
            Public Readonly REFPKEYColumn As ModelColumn(Of String)
            Public Readonly IDXColumn As ModelColumn(Of Integer)
            Public Readonly VALUEColumn As ModelColumn(Of String)
            Public Readonly VALUEFICColumn As ModelColumn(Of String)
            Public Readonly VALUEQMODEColumn As ModelColumn(Of String)
            Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public Readonly VALUEDBColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Parameterless form used by Clone; it passes only the table name to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DTABANKBLZBER")
                ' PKEY is the only IsPKey column, which InitRow fills through PrimaryKeyColumn.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' Registration waits until every field is assigned; InitClass runs after it.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for a table owned by a BV_DTABANKBERTable.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_DTABANKBERView.BV_DTABANKBERTable)
                MyBase.New("DTABANKBLZBER", parentTable)
                ' Mirrors the column setup above; change both together.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the parameterless constructor and the base InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New DTABANKBLZBERTable())

            End Function


            ''' <summary>
            ''' Adds the eight columns in fixed order, PKEY first.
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

            End Sub


            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary key cell and hands back the same row
            ''' to NewRow.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' Creates a DTABANKBLZBERRow for this table and runs it through InitRow before
            ''' returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                Return InitRow(New DTABANKBLZBERTable.DTABANKBLZBERRow(Me))

            End Function

            ''' <summary>
            ''' Must name the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_DTABANKBERView.DTABANKBLZBERTable.DTABANKBLZBERRow)
                End Get
            End Property

            ''' <summary>
            ''' List kind, like the rest of this view.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.List
                End Get
            End Property

            Partial Public Class DTABANKBLZBERRow

                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Accessors cast _container to DTABANKBLZBERTable, the type this constructor
                ''' accepts.
                ''' </summary>
                Public Sub New(ByVal table As BV_DTABANKBERView.DTABANKBLZBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        ' Throws InvalidCastException if _container is not a DTABANKBLZBERTable.
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKBLZBERTable).PKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKBLZBERTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKBLZBERTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKBLZBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        ' Integer-typed access to IDX, matching IDXColumn's ModelColumn(Of
                        ' Integer).
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKBLZBERTable).IDXColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKBLZBERTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKBLZBERTable).VALUEColumn)
                    End Get
                    Set
                        ' Value is the incoming setter value; the property VALUE is shadowed
                        ' inside this accessor.
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKBLZBERTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKBLZBERTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKBLZBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, BV_DTABANKBERView.DTABANKBLZBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BV_DTABANKBERView.DTABANKBLZBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
            End Class

        End Class
#End Region
    End Class

End Namespace
