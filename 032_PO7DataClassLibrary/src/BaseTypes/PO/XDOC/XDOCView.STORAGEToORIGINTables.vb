' Defines the STORAGE, LAND and ORIGIN tables nested in XDOCView, each with a typed row class
' whose properties read and write cells through the table's column objects. STORAGE and LAND each
' have eight columns: the PKEY key, a REFPKEY string, an Integer IDX and five VALUE strings.
' ORIGIN has the same eight plus VALUE1 to VALUE5. Each table constructor creates its ReadOnly
' ModelColumn fields, registers them in AddColumns and then calls InitClass. NewRow builds a typed
' row and InitRow writes the row's RowIdentifier into the primary key cell before returning it.
' Clone builds a new table with no parent through the protected constructor and hands it to the
' base InitClone.
Imports PatConstants
Imports PatConstants.LibEnums

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.PO.XDOC

    Partial Public Class XDOCView
        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class S564PKEYTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class S564PKEYRow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' Every property of this row casts the row's _container to S564PKEYTable and
                ''' passes that table's column field to the base Get or Set, so the row works only
                ''' while its container is an S564PKEYTable; any other container type makes CType
                ''' throw InvalidCastException.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(Me._container, S564PKEYTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, S564PKEYTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The cell is chosen by the column object held in the table's field, not by a name
                ''' string, so two tables with a column of the same name never share a cell through
                ''' this property.
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(Me._container, S564PKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, S564PKEYTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same cast-and-delegate pattern as VALUEFIC and VALUEQMODE, with the
                ''' VALUEINFOCONDPARAM column field selecting the cell.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(Me._container, S564PKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, S564PKEYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The setter passes the string through to the base Set unchanged; Nothing and
                ''' empty strings are not checked or altered here.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(Me._container, S564PKEYTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, S564PKEYTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class 'S564PKEYRow

        End Class 'S564PKEYTable

        ''' <summary>
        ''' Entity table named STORAGE. LANDTable has the same column layout and members but shares
        ''' no code with this class, so an edit here does not reach LAND.
        ''' </summary>
        Public Class STORAGETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column fields are ReadOnly, so they can be assigned only in a constructor. Both
            ''' constructors assign every field before AddColumns reads them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only Integer column and the only one built with 0 as its second argument,
            ''' where each string column gets Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


            ''' <summary>
            ''' Builds the table with no parent XDOCTable. Clone uses this constructor to get a new
            ''' instance with the same columns, and it is Protected so outside code has to supply a
            ''' parent through the public constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("STORAGE")
                ' PKEY is the only column in this table created with IsPKey set to True.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' Order matters here. AddColumns reads the column fields, so it has to run after
                ' all eight are assigned, or it would add Nothing entries. InitClass runs last,
                ' once Columns holds the full set.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to a parent XDOCTable. The column setup repeats the protected
            ''' constructor line for line, so a column added, renamed or retyped has to be changed
            ''' in both.
            ''' </summary>
            Public Sub New(ByVal parentTable As XDOCTable)
                MyBase.New("STORAGE", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' The new instance has its own ModelColumn objects built by its constructor, not the
            ''' ones held by this table; the base InitClone receives it and its result is what the
            ''' caller gets.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New STORAGETable)
            End Function

            ''' <summary>
            ''' Each field is added exactly once and in the order the fields are declared. A field
            ''' left out here would exist on the table but be missing from Columns, even though the
            ''' row properties still pass it to Get and Set.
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

            End Sub

            ''' <summary>
            ''' NewRow calls this on every row it creates. It writes the row's RowIdentifier into
            ''' the cell of the base PrimaryKeyColumn, so a new row already carries a key value and
            ''' is never left with an unset key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returned as ModelRowBase. Callers cast it to STORAGERow to reach the typed
            ''' properties, the same type RowType reports.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New STORAGERow(Me))
            End Function

            ''' <summary>
            ''' Must name the class NewRow creates, so the two change together if the row type is
            ''' ever replaced.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(STORAGERow)
                End Get
            End Property

            ''' <summary>
            ''' STORAGE, LAND and ORIGIN all report EntityTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.EntityTable
                End Get
            End Property


            ''' <summary>
            ''' Typed row for STORAGETable. Each property casts _container to STORAGETable and uses
            ''' that table's column field, so a STORAGERow placed in a container of another type
            ''' throws InvalidCastException on first property access.
            ''' </summary>
            Public Class STORAGERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As STORAGETable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' A row from NewRow already holds the RowIdentifier that InitRow wrote here. The
                ''' setter can overwrite it, and nothing in this class checks that the new value is
                ''' unique.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(Me._container, STORAGETable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, STORAGETable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY is a plain string, and nothing in this table compares it with the PKEY
                ''' of any other row.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(Me._container, STORAGETable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, STORAGETable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The getter returns Integer, so the value from the base Get is converted to
                ''' Integer on the way out. If that value were Nothing, the caller would see 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(Me._container, STORAGETable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(CType(Me._container, STORAGETable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The getter returns the base Get result unchanged; the string is not trimmed or
                ''' otherwise changed here.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(CType(Me._container, STORAGETable).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, STORAGETable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC and the three properties after it use the same cast-and-delegate
                ''' pattern as VALUE, each with its own column field.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(Me._container, STORAGETable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, STORAGETable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(Me._container, STORAGETable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, STORAGETable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(Me._container, STORAGETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, STORAGETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the last of the eight columns added in AddColumns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(Me._container, STORAGETable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, STORAGETable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class 'STORAGERow

        End Class 'STORAGETable

        ''' <summary>
        ''' Entity table named LAND, built exactly like STORAGETable with LANDRow as its row type.
        ''' Any column change made to one class has to be copied into the other by hand.
        ''' </summary>
        Public Class LANDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


            ''' <summary>
            ''' Builds the table with no parent; Clone relies on this constructor, which is why it
            ''' is Protected rather than removed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LAND")
                ' PKEY is the only column in this table created with IsPKey set to True.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns has to follow the eight field assignments above it, and InitClass has
                ' to follow AddColumns.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Column setup is duplicated from the protected constructor, so both have to stay
            ''' identical.
            ''' </summary>
            Public Sub New(ByVal parentTable As XDOCTable)
                MyBase.New("LAND", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Returns a LANDTable with its own column objects, never one that shares columns with
            ''' this table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New LANDTable)
            End Function

            ''' <summary>
            ''' Adds the eight fields in declaration order, each exactly once.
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

            End Sub

            ''' <summary>
            ''' Gives each row from NewRow a key value by copying its RowIdentifier into the primary
            ''' key cell.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Pairs LANDRow with LANDTable; RowType has to report the same class.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New LANDRow(Me))
            End Function

            ''' <summary>
            ''' Must match the row class built in NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LANDRow)
                End Get
            End Property

            ''' <summary>
            ''' Same table kind as STORAGE and ORIGIN.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.EntityTable
                End Get
            End Property


            ''' <summary>
            ''' Every property casts _container to LANDTable, so the row works only inside a
            ''' LANDTable.
            ''' </summary>
            Public Class LANDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As LANDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Holds the RowIdentifier copied in by InitRow until a caller sets another value.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(Me._container, LANDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, LANDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(Me._container, LANDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, LANDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer property, so a Nothing from the base Get would reach the caller as 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(Me._container, LANDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(CType(Me._container, LANDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return MyBase.Get(CType(Me._container, LANDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, LANDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(Me._container, LANDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, LANDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(Me._container, LANDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, LANDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(Me._container, LANDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, LANDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same cast-and-delegate pattern as the other seven LAND properties.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(Me._container, LANDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, LANDTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class 'LANDRow

        End Class 'LANDTable

        Partial Public Class ORIGINTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ORIGIN has thirteen columns in all: the eight it shares with STORAGE and LAND,
            ''' followed by VALUE1 to VALUE5.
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
            ''' VALUE1 to VALUE5 are strings built with Nothing, the same as the other VALUE
            ''' columns.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)
            Public ReadOnly VALUE3Column As ModelColumn(Of String)
            Public ReadOnly VALUE4Column As ModelColumn(Of String)
            Public ReadOnly VALUE5Column As ModelColumn(Of String)


            ''' <summary>
            ''' Builds ORIGIN with no parent; Clone uses this constructor, and it runs the same
            ''' AddColumns with its ColFunction marks.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ORIGIN")
                ' PKEY is the only one of the thirteen columns created with IsPKey set to True.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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

                ' Besides adding columns, AddColumns writes ExtendedProperties on VALUE1, VALUE2,
                ' VALUE3 and VALUE5, so those fields have to be assigned before this call, or
                ' writing the mark would throw NullReferenceException.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Duplicates the protected constructor's thirteen assignments; a change to any column
            ''' has to be made in both.
            ''' </summary>
            Public Sub New(ByVal parentTable As XDOCTable)
                MyBase.New("ORIGIN", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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

                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' The clone's new column objects get their ColFunction marks when its constructor runs
            ''' AddColumns, before InitClone receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New ORIGINTable)
            End Function

            ''' <summary>
            ''' The first eight columns are added in the same order as in STORAGE and LAND, and the
            ''' five extra columns follow.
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
                ' Each ColFunction mark is set right after its column is added. VALUE1 is marked
                ' GALBETO, VALUE2 QMODE, VALUE3 INFOCONDPARAM and VALUE5 TOOLTIP.
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                MyBase.Columns.Add(Me.VALUE2Column)
                Me.VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
                MyBase.Columns.Add(Me.VALUE3Column)
                Me.VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
                ' VALUE4 is added like the other extra columns, but no ColFunction mark is written
                ' on it.
                MyBase.Columns.Add(Me.VALUE4Column)
                MyBase.Columns.Add(Me.VALUE5Column)
                Me.VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
            End Sub

            ''' <summary>
            ''' Writes each new row's RowIdentifier into the primary key cell, exactly as STORAGE
            ''' and LAND do.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates an ORIGINRow and returns it as ModelRowBase after InitRow has keyed it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ORIGINRow(Me))
            End Function

            ''' <summary>
            ''' Must report the row class NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ORIGINRow)
                End Get
            End Property

            ''' <summary>
            ''' ORIGIN is an EntityTable like the other two tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.EntityTable
                End Get
            End Property


            Partial Public Class ORIGINRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Every property below casts _container to ORIGINTable, so the row has to be
                ''' created for and kept in an ORIGINTable.
                ''' </summary>
                Public Sub New(table As ORIGINTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Starts with the RowIdentifier InitRow wrote; the setter can replace it.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(Me._container, ORIGINTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, ORIGINTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(Me._container, ORIGINTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, ORIGINTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer property over the only Integer column; a Nothing from the base Get would
                ''' come back as 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(Me._container, ORIGINTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(CType(Me._container, ORIGINTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE through VALUEDB use the same columns and pattern as in STORAGE and LAND,
                ''' here resolved against ORIGINTable.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(CType(Me._container, ORIGINTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, ORIGINTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(Me._container, ORIGINTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, ORIGINTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(Me._container, ORIGINTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, ORIGINTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(Me._container, ORIGINTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, ORIGINTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(Me._container, ORIGINTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(Me._container, ORIGINTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Of the five extra columns, only VALUE1 has a typed property in this class.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        ' Reads the column marked GALBETO in AddColumns.
                        Return MyBase.Get(CType(Me._container, ORIGINTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        ' Writes the cell that VALUE1 reads. The ColFunction mark belongs to the
                        ' shared column object, so it describes this column for every ORIGINRow,
                        ' not one row's value.
                        MyBase.Set(CType(Me._container, ORIGINTable).VALUE1Column, value)
                    End Set
                End Property


            End Class 'ORIGINRow

        End Class 'ORIGINTable

    End Class 'XDOCView

End Namespace 'PO7DataClassLibrary.BaseTypes.PO.XDOC
