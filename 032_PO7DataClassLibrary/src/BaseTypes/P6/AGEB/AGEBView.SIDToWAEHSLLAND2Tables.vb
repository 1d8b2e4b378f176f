' Declares row-collection tables nested in AGEBView, named SID, WÄHSLLAND1, WÄHSLLAND2 and ZDIFF.
' Each one creates the same eight columns: a string primary key PKEY, a REFPKEY string, an integer
' IDX and five string value columns. A constructor builds the column objects, AddColumns then
' registers them on the table's Columns collection, and only afterwards is InitClass called.
' NewRow wraps a fresh typed row around the table, and InitRow copies the row's RowIdentifier into
' the primary key column before handing the row back. Typed row properties read and write values
' through the column objects held by the owning table, and Clone builds a new instance through the
' protected parameterless constructor and passes it to the base InitClone.
Imports PatConstants
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.AGEB
    Partial Public Class AGEBView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class SIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Parameterless constructor reached through Clone. It names the table but attaches no
            ''' parent AGEBTable, unlike the public constructor below, so both constructors must be
            ''' kept in step whenever a column is added, renamed or retyped.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SID")
                ' PKEY is the only column created with IsPKey = True. The string passed to each
                ' ModelColumn is the column's name, which is separate from the name of the field
                ' that holds the column object.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' Registration must come after the assignments above. The column fields start as
                ' Nothing, so calling AddColumns earlier would put Nothing entries into Columns.
                AddColumns()
                ' InitClass runs last, after all eight columns are registered, so it works on the
                ' complete column set.
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used when the table belongs to an AGEBTable. The parent is handed to the
            ''' base constructor together with the table name SID, and the column setup that follows
            ''' repeats the parameterless constructor line for line.
            ''' </summary>
            Public Sub New(ByVal parentTable As AGEBTable)
                MyBase.New("SID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone needs a table of the same concrete type, so it builds one through the
            ''' protected constructor. That new instance has no parent AGEBTable and is passed to
            ''' the base InitClone, whose result is returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New SIDTable())
            End Function

            ''' <summary>
            ''' Registers the eight column objects in a fixed order, with PKEY first, IDX third and
            ''' VALUEDB last. The order of these calls is the order in which the columns are added
            ''' to Columns.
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
            ''' Fills the primary key of a freshly created row with that row's RowIdentifier and
            ''' returns the same row object, so NewRow can pass it straight back to the caller.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a SIDRow bound to this table and passes it through InitRow, so callers
            ''' receive a row whose primary key is already set, typed as ModelRowBase.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New SIDRow(Me))
            End Function

            ''' <summary>
            ''' Reports SIDRow as the row class, matching the type that NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(SIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies SID as a Collection table; the two WÄHSLLAND tables below return the same
            ''' kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Collection
                End Get
            End Property

            ''' <summary>
            ''' Typed row for SIDTable. Every property casts the row's _container to SIDTable and
            ''' reads or writes through that table's column object, so the row only works while its
            ''' container is a SIDTable.
            ''' </summary>
            Public Class SIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As SIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' DirectCast throws InvalidCastException, rather than returning Nothing,
                        ' if _container is some other table type.
                        Return [Get](DirectCast(_container, SIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, SIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer-typed column; the other seven columns hold strings.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, SIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, SIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, SIDTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](DirectCast(_container, SIDTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, SIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, SIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, SIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, SIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Table named WÄHSLLAND1 with the same eight-column layout as SIDTable. It is declared
        ''' here with its own ReadOnly column fields and its own row class.
        ''' </summary>
        Public Class WÄHSLLAND1Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ReadOnly fields can only be assigned in a constructor. That is why each constructor
            ''' builds all eight column objects itself instead of sharing a helper method.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Clone in this class calls this constructor. It passes only the table name to the
            ''' base constructor, with no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("WÄHSLLAND1")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The base constructor receives the table name WÄHSLLAND1 and the owning AGEBTable.
            ''' Each column field must be assigned before AddColumns runs.
            ''' </summary>
            Public Sub New(ByVal parentTable As AGEBTable)
                MyBase.New("WÄHSLLAND1", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns a new WÄHSLLAND1Table rather than a SIDTable, so the clone keeps this
            ''' class's RowType and typed row class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New WÄHSLLAND1Table())
            End Function

            ''' <summary>
            ''' Adding a column takes four steps: declare a ReadOnly field, create it in both
            ''' constructors, add it here, and expose it on WÄHSLLAND1Row. Skipping any step leaves
            ''' the column either unregistered or unreachable through the typed row.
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
            ''' Writes RowIdentifier into the primary key before the row is handed back, in the same
            ''' way as the other tables.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row is constructed with Me as its container, and the DirectCast calls in
            ''' WÄHSLLAND1Row rely on that.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New WÄHSLLAND1Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(WÄHSLLAND1Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Collection
                End Get
            End Property

            ''' <summary>
            ''' Row whose properties resolve columns through its WÄHSLLAND1Table container. Each
            ''' accessor must point at the same field that AddColumns registered, otherwise reads
            ''' and writes would target a column object that is not in Columns.
            ''' </summary>
            Public Class WÄHSLLAND1Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As WÄHSLLAND1Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, WÄHSLLAND1Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, WÄHSLLAND1Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, WÄHSLLAND1Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, WÄHSLLAND1Table).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get and Set here use the ModelColumn(Of Integer), so IDX values pass through as
                ''' Integer rather than String.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, WÄHSLLAND1Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, WÄHSLLAND1Table).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, WÄHSLLAND1Table).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](DirectCast(_container, WÄHSLLAND1Table).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, WÄHSLLAND1Table).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, WÄHSLLAND1Table).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, WÄHSLLAND1Table).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, WÄHSLLAND1Table).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, WÄHSLLAND1Table).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, WÄHSLLAND1Table).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, WÄHSLLAND1Table).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, WÄHSLLAND1Table).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Table named WÄHSLLAND2, with the same structure as WÄHSLLAND1Table apart from its table
        ''' name and row class. A layout change made to one is not picked up by the other.
        ''' </summary>
        Public Class WÄHSLLAND2Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' There is one column object per table instance. Rows hold no column objects
            ''' themselves and reach these fields through their container.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Reached from Clone; no parent AGEBTable is passed to the base constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("WÄHSLLAND2")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Parent-aware constructor. The table name WÄHSLLAND2 handed to the base constructor
            ''' is the only value that distinguishes it from WÄHSLLAND1Table's constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As AGEBTable)
                MyBase.New("WÄHSLLAND2", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns the result of InitClone applied to a fresh WÄHSLLAND2Table that has no
            ''' parent.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New WÄHSLLAND2Table())
            End Function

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
            ''' Keys are assigned here rather than in the row constructor. A WÄHSLLAND2Row built
            ''' directly with New, instead of through NewRow, therefore gets no key from this
            ''' method.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' NewRow is the path that guarantees InitRow runs on each new WÄHSLLAND2Row.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New WÄHSLLAND2Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(WÄHSLLAND2Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Collection
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one WÄHSLLAND2 row. Each getter and setter goes through the base
            ''' [Get] and [Set] with the matching column taken from the container.
            ''' </summary>
            Public Class WÄHSLLAND2Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed in becomes the container that the properties cast back to
                ''' WÄHSLLAND2Table.
                ''' </summary>
                Public Sub New(ByVal table As WÄHSLLAND2Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, WÄHSLLAND2Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, WÄHSLLAND2Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, WÄHSLLAND2Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, WÄHSLLAND2Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, WÄHSLLAND2Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, WÄHSLLAND2Table).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, WÄHSLLAND2Table).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](DirectCast(_container, WÄHSLLAND2Table).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, WÄHSLLAND2Table).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, WÄHSLLAND2Table).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, WÄHSLLAND2Table).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, WÄHSLLAND2Table).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, WÄHSLLAND2Table).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, WÄHSLLAND2Table).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, WÄHSLLAND2Table).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, WÄHSLLAND2Table).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class ZDIFFTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ZDIFFTable declares the same eight ReadOnly column fields, with the same types, as
            ''' the tables above.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It builds the eight columns and then calls
            ''' AddColumns and InitClass, in the same order as the other tables.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ZDIFF")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the ZDIFF table under its parent AGEBTable, using the column set found
            ''' throughout this file.
            ''' </summary>
            Public Sub New(ByVal parentTable As AGEBTable)
                MyBase.New("ZDIFF", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' As in the other tables, the columns must be assigned before AddColumns and
                ' InitClass run, otherwise Nothing would be registered.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a new ZDIFFTable through the protected constructor and returns what the base
            ''' InitClone produces from it, typed as ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New ZDIFFTable())
            End Function

        End Class

    End Class

End Namespace
