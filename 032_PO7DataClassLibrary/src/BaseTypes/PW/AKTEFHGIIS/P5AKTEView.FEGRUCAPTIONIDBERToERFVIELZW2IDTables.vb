' Declares tables nested in the P5AKTEView model view, each a ModelTable with a typed row class
' whose properties read and write cells through the owning table's column fields. A constructor
' builds named, typed ModelColumn fields: PKEY is flagged as key, IDX is an Integer created with
' 0, and the rest are Strings created with Nothing. It then registers them through AddColumns and
' afterwards calls InitClass. NewRow creates the typed row for its table and passes it through
' InitRow, which seeds the primary key from the row's RowIdentifier. Clone rebuilds an empty,
' parentless table of the same kind and carries over only Expressions and ExtendedProperties.
Namespace BaseTypes.PW.AKTEFHGIIS

    Partial Public Class P5AKTEView

        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class FEGRUCAPTIONIDBERTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Registers thirteen columns in the order listed. Each field read here must already
            ''' hold its column when this runs, so the caller has to assign the fields first, as the
            ''' constructors of the sibling tables below do.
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
            ''' NewRow calls this on each freshly built row. It writes the row's RowIdentifier into
            ''' PrimaryKeyColumn, so a new row starts with a key value rather than an empty one. It
            ''' returns the same row instance, which lets NewRow return the call directly.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Passes this table to the row constructor and seeds the key through InitRow before
            ''' handing the row out. The row properties later cast _container back to
            ''' FEGRUCAPTIONIDBERTable.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New FEGRUCAPTIONIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow instantiates; if one changes, the other has to
            ''' change with it.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FEGRUCAPTIONIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies this table as View rather than any other enumTableKind member.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.View
                End Get
            End Property


            ''' <summary>
            ''' Typed row for FEGRUCAPTIONIDBERTable. Each property is a pass-through to the base
            ''' Get and Set, addressed by the matching column field of the owning table, and its
            ''' declared type follows that column: IDX is Integer, the rest String.
            ''' </summary>
            Public Class FEGRUCAPTIONIDBERRow

                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Accepts only this table type, which is the type each property below expects when
                ''' it casts _container.
                ''' </summary>
                Public Sub New(ByVal table As FEGRUCAPTIONIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' The column is looked up through the owning table on each access instead
                        ' of being cached in the row, so the read targets whatever PKEYColumn that
                        ' table holds.
                        Return Me.Get(CType(_container, FEGRUCAPTIONIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' The setter uses the same column object as the getter, so a value written
                        ' here is the one PKEY reads back.
                        Me.Set(CType(_container, FEGRUCAPTIONIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUCAPTIONIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUCAPTIONIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only non-String accessor of this row; both the getter and the setter use
                ''' Integer.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, FEGRUCAPTIONIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, FEGRUCAPTIONIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ID and the IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB properties mirror the VALUE
                ''' group below one for one. Only this table has them; ERFVIELZW1IDTable and
                ''' ERFVIELZW2IDTable carry only the VALUE group.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUCAPTIONIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUCAPTIONIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUCAPTIONIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUCAPTIONIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUCAPTIONIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUCAPTIONIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUCAPTIONIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUCAPTIONIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUCAPTIONIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUCAPTIONIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The setter parameter is named newValue rather than value. The name has no
                ''' effect, and the assignment still goes to VALUEColumn.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUCAPTIONIDBERTable).VALUEColumn)
                    End Get
                    Set(newValue As String)
                        Me.Set(CType(_container, FEGRUCAPTIONIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUCAPTIONIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUCAPTIONIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUCAPTIONIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUCAPTIONIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUCAPTIONIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUCAPTIONIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, FEGRUCAPTIONIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUCAPTIONIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        ''' <summary>
        ''' A view table with eight columns: a String PKEY, a String REFPKEY, an Integer IDX and
        ''' five VALUE-prefixed Strings. Both of its constructors, Clone and the row class are
        ''' declared here.
        ''' </summary>
        Public Class ERFVIELZW1IDTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column fields are ReadOnly, so they can be assigned only inside a constructor.
            ''' That is why each constructor builds every column itself before calling AddColumns.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)


            ''' <summary>
            ''' Protected and parameterless; Clone uses it to get a table named ERFVIELZW1ID with no
            ''' parent table. It repeats the column setup of the public constructor line for line,
            ''' so a column added to one constructor must be added to the other as well.
            ''' </summary>
            Protected Sub New()

                MyBase.New("ERFVIELZW1ID")

                ' Only PKEY is flagged IsPKey. The With initializer runs right after the
                ' ModelColumn constructor, so the flag is already set when AddColumns registers
                ' the column.
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX is the only Integer column and is created with 0 as its second argument;
                ' every String column here gets Nothing.
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' Order matters here. AddColumns reads the ReadOnly fields assigned just above,
                ' and InitClass runs only after the Columns collection is complete. Calling
                ' AddColumns before these assignments would pass Nothing to Columns.Add.
                Me.AddColumns()
                Me.InitClass()

            End Sub

            ''' <summary>
            ''' Used when the table belongs to a P5AKTETable. It differs from the protected
            ''' constructor only in passing parentTable to the base constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTETable)

                MyBase.New("ERFVIELZW1ID", parentTable)

                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                Me.AddColumns()
                Me.InitClass()

            End Sub


            ''' <summary>
            ''' Produces a structural copy, not a data copy: a new table from the protected
            ''' constructor, with the same eight columns and the name ERFVIELZW1ID but no parent,
            ''' plus copies of Expressions and ExtendedProperties. For example, cloning a table
            ''' built with a P5AKTETable parent returns a parentless table, and this method moves
            ''' none of the source rows.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Dim result As ObroFen.Data.ModelTable = New ERFVIELZW1IDTable

                ' Copies into the new table's own Expressions collection instead of sharing the
                ' source's collection object.
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(CType(result, ObroFen.Data.ModelRowContainer).ExtendedProperties)

                Return result

            End Function

            ''' <summary>
            ''' Same registration pattern as FEGRUCAPTIONIDBERTable, but with eight columns and
            ''' without the ID group. Both constructors call it only after every field is assigned.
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
            ''' Seeds the key from RowIdentifier exactly as FEGRUCAPTIONIDBERTable does, and
            ''' otherwise returns the row unchanged.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Rows created through this method get their key from InitRow; the row constructor
            ''' below does not call InitRow itself.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New ERFVIELZW1IDRow(Me))
            End Function

            ''' <summary>
            ''' Must stay in step with the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ERFVIELZW1IDRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns View, the same classification as the other tables in this view that override
            ''' TableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.View
                End Get
            End Property


            ''' <summary>
            ''' Row type for ERFVIELZW1IDTable with eight matching properties. Each one casts
            ''' _container to ERFVIELZW1IDTable, so its accessors depend on the row having been
            ''' created with that table.
            ''' </summary>
            Public Class ERFVIELZW1IDRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ERFVIELZW1IDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes the column that the constructors flag with IsPKey.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, ERFVIELZW1IDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, ERFVIELZW1IDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, ERFVIELZW1IDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, ERFVIELZW1IDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Backed by a ModelColumn(Of Integer) created with 0, unlike the String columns,
                ''' which are created with Nothing.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, ERFVIELZW1IDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, ERFVIELZW1IDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' As in the other row classes, the setter parameter is named newValue; the write
                ''' still goes to VALUEColumn.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, ERFVIELZW1IDTable).VALUEColumn)
                    End Get
                    Set(newValue As String)
                        Me.Set(CType(_container, ERFVIELZW1IDTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, ERFVIELZW1IDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, ERFVIELZW1IDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, ERFVIELZW1IDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, ERFVIELZW1IDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, ERFVIELZW1IDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, ERFVIELZW1IDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, ERFVIELZW1IDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, ERFVIELZW1IDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Matches ERFVIELZW1IDTable in its columns, constructors, Clone, InitRow and row class. It
        ''' differs only in the name ERFVIELZW2ID and in the types it refers to.
        ''' </summary>
        Public Class ERFVIELZW2IDTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ReadOnly like the other tables' column fields, so each constructor must assign every
            ''' one of them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)


            ''' <summary>
            ''' Clone uses this constructor to build a parentless ERFVIELZW2ID table with the same
            ''' columns as the public constructor.
            ''' </summary>
            Protected Sub New()

                MyBase.New("ERFVIELZW2ID")

                ' PKEY is the only column flagged IsPKey; the String columns start from Nothing
                ' and IDX starts from 0.
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns must follow the field assignments, and InitClass comes last, once
                ' Columns holds all eight columns.
                Me.AddColumns()
                Me.InitClass()

            End Sub

            ''' <summary>
            ''' Passes parentTable to the base constructor together with the table name; the column
            ''' setup is otherwise identical to the protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTETable)

                MyBase.New("ERFVIELZW2ID", parentTable)

                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                Me.AddColumns()
                Me.InitClass()

            End Sub


            ''' <summary>
            ''' For example, Clone on a table with a P5AKTETable parent returns a new
            ''' ERFVIELZW2IDTable named ERFVIELZW2ID. It has its own eight columns and the copied
            ''' Expressions and ExtendedProperties, but no parent and none of the source rows.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' Declared as ModelTable, the return type of Clone, although the instance is an
                ' ERFVIELZW2IDTable.
                Dim result As ObroFen.Data.ModelTable = New ERFVIELZW2IDTable

                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(CType(result, ObroFen.Data.ModelRowContainer).ExtendedProperties)

                Return result

            End Function

            ''' <summary>
            ''' Registers the eight columns in the same order as ERFVIELZW1IDTable, and only after
            ''' both constructors have assigned the fields.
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
            ''' Stores RowIdentifier into PrimaryKeyColumn, so each row from NewRow starts with a
            ''' key instead of the column's Nothing.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The returned row already holds the key set by InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New ERFVIELZW2IDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ERFVIELZW2IDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.View
                End Get
            End Property


            ''' <summary>
            ''' Row type for ERFVIELZW2IDTable. Its properties cast _container to ERFVIELZW2IDTable,
            ''' so they assume the row was created with that table.
            ''' </summary>
            Public Class ERFVIELZW2IDRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ERFVIELZW2IDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes the IsPKey column that InitRow seeds for rows created by
                ''' NewRow.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, ERFVIELZW2IDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, ERFVIELZW2IDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, ERFVIELZW2IDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, ERFVIELZW2IDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer accessor backed by the IDX column, which is created with 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, ERFVIELZW2IDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, ERFVIELZW2IDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, ERFVIELZW2IDTable).VALUEColumn)
                    End Get
                    Set(newValue As String)
                        Me.Set(CType(_container, ERFVIELZW2IDTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, ERFVIELZW2IDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, ERFVIELZW2IDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, ERFVIELZW2IDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, ERFVIELZW2IDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, ERFVIELZW2IDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, ERFVIELZW2IDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, ERFVIELZW2IDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, ERFVIELZW2IDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        Partial Public Class LANDSLTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' LANDSLTable has the same eight-column layout as the ERFVIELZW tables. These ReadOnly
            ''' fields are assigned in the constructors below, and AddColumns then registers them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)


            ''' <summary>
            ''' Protected and parameterless; Clone calls it to build a parentless LANDSL table.
            ''' </summary>
            Protected Sub New()

                MyBase.New("LANDSL")

                ' Same column setup as the other eight-column tables: PKEY flagged IsPKey, IDX
                ' created with 0, and the Strings created with Nothing.
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' Runs after every field is set, so AddColumns sees all eight columns, and
                ' InitClass follows it.
                Me.AddColumns()
                Me.InitClass()

            End Sub

            ''' <summary>
            ''' Takes the owning P5AKTETable and passes it to the base constructor together with the
            ''' name LANDSL.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTETable)

                MyBase.New("LANDSL", parentTable)

                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' Keeps the same order as the protected constructor: the fields first, then
                ' AddColumns, then InitClass.
                Me.AddColumns()
                Me.InitClass()

            End Sub


            ''' <summary>
            ''' Returns a new, empty LANDSLTable with no parent that carries over only the source's
            ''' Expressions and ExtendedProperties.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Dim result As ObroFen.Data.ModelTable = New LANDSLTable

                ' Copies into the new table's own collections, so the source and the clone keep
                ' separate collection objects.
                Me.Expressions.CopyTo(result.Expressions)
                Me.ExtendedProperties.CopyTo(CType(result, ObroFen.Data.ModelRowContainer).ExtendedProperties)

                Return result

            End Function

        End Class

    End Class

End Namespace
