' Defines typed table and row classes, nested in AKTEView, for three tables that are built under
' an AKTETable parent. Each table constructor creates its ModelColumn objects, registers them in a
' fixed order and then calls InitClass. NewRow builds a typed row and passes it through InitRow,
' which writes the row's identifier into the primary key column. Each row class has one property
' per column. A property finds its column object through the owning table and reads or writes the
' value with the base Get and Set. Clone starts from an instance built without a parent and hands
' it to InitClone.
Imports PatConstants

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.AKTE

    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Builds the table under the given AKTETable. All column objects must exist before
            ''' AddColumns runs, because AddColumns reads them and would otherwise register Nothing.
            ''' </summary>
            Public Sub New(parentTable As AKTETable)
                ' The string is the table name passed to the base constructor. It sits next to the
                ' parent table handed to the base.
                MyBase.New("USERDATZUIDBER", parentTable)
                ' PKEY is the only column in this constructor created with IsPKey = True. InitRow
                ' later fills this key on every row that NewRow creates.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                ' IDX is the only Integer column and gets 0 as its second constructor argument,
                ' while every String column gets Nothing. None of the columns gets a filter, since
                ' each filter array is empty.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                ' Registration order follows the order of the calls in AddColumns, so moving a
                ' call there changes the column order on the base Columns collection.
                AddColumns()
                ' Runs after the columns are registered, so whatever InitClass does can already
                ' see the full column set.
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone is built with the parameterless constructor, so it starts with no parent
            ''' table. InitClone then receives it and returns the result typed as the base
            ''' ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' Adds the thirteen column objects to the base Columns collection in a fixed order:
            ''' key, back-reference, index, the five ID fields, then the five VALUE fields. This is
            ''' a separate method because the column fields can be assigned only in a constructor,
            ''' while adding them to the collection does not need to be.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(IDColumn)
                MyBase.Columns.Add(IDFICColumn)
                MyBase.Columns.Add(IDQMODEColumn)
                MyBase.Columns.Add(IDINFOCONDPARAMColumn)
                MyBase.Columns.Add(IDDBColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Overrides the base hook that NewRow calls. It writes the row's RowIdentifier into
            ''' the base's PrimaryKeyColumn, so a new row's key equals its identifier before any
            ''' caller touches it.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The value is set through the untyped Item indexer instead of the typed PKEY
                ' property, so this works for any ModelRow passed in.
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The only way shown here to make a row: it creates a USERDATZUIDBERRow bound to this
            ''' table and sends it through InitRow, so the key is filled in before the row is
            ''' returned.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports the row class that NewRow creates. The two must stay in step if the row type
            ''' is renamed or replaced.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns the enumTableKind member whose underlying value is 2. USERDATAENIDBERTable
            ''' returns the same kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return CType(2, enumTableKind)
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERDATZUIDBERTable. It stores no values of its own. Every property
            ''' goes back to the table's column objects and the base Get and Set.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The row is bound to the table passed in. Each property later casts that
                ''' container back to USERDATZUIDBERTable to find its columns.
                ''' </summary>
                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' DirectCast needs the container to really be a USERDATZUIDBERTable, or it
                        ' throws InvalidCastException. The key read here is the value that InitRow
                        ' set from RowIdentifier, unless it was overwritten later.
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' Writing PKEY replaces the identifier-based key that InitRow assigned.
                        ' Other rows do not keep in step with that change.
                        Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        ' Reads the REFPKEY column through the same container cast as every other
                        ' property of this row.
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        ' IDX is read as Integer. Its column was created with 0 as its second
                        ' argument, where the String columns got Nothing.
                        Return Me.[Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        ' Stores the Integer through the typed Set, so no string conversion
                        ' happens here.
                        Me.[Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        ' The ID and VALUE groups each have the same four companion columns (FIC,
                        ' QMODE, INFOCONDPARAM, DB), and each is reached the same way.
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        ' In this setter, value is the parameter and VALUEColumn is the column. VB
                        ' names are case-insensitive, so inside the property the parameter named
                        ' value hides the property VALUE.
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        ' Writes the parameter into VALUEColumn. The property VALUE is not called
                        ' again here, so there is no recursion.
                        Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' Last of the thirteen properties. It matches VALUEDBColumn, the last
                        ' column that AddColumns registers.
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class


        ''' <summary>
        ''' Table class with the same thirteen columns, key rule and row pattern as
        ''' USERDATZUIDBERTable, under the table name USERDATAENIDBER. Its column fields are
        ''' declared here, so each instance holds its own set of column objects.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ReadOnly, so these fields can be assigned only in a constructor. This is why both
            ''' constructors repeat every column creation. The row properties read these fields on
            ''' each access.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' The only Integer column. The others hold String values.
            ''' </summary>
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
            ''' Protected, parameterless constructor with no parent table. Clone uses it to get a
            ''' fresh instance. The body must stay the same as the parent constructor's body, or
            ''' clones would end up with different columns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                ' Creates the only column marked as primary key. InitRow relies on the base
                ' PrimaryKeyColumn when it fills this key.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                ' Same order as in the parent constructor: columns first, then registration, then
                ' InitClass.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor that attaches the table to an AKTETable. Apart from the parent
            ''' argument passed to the base, it matches the protected constructor line for line.
            ''' </summary>
            Public Sub New(parentTable As AKTETable)
                MyBase.New("USERDATAENIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a parentless instance through the protected constructor and passes it to
            ''' InitClone. The caller receives it as the base ModelTable type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' Registers all thirteen columns in declaration order. Since these are instance
            ''' fields, the same column objects also serve the row properties.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(IDColumn)
                MyBase.Columns.Add(IDFICColumn)
                MyBase.Columns.Add(IDQMODEColumn)
                MyBase.Columns.Add(IDINFOCONDPARAMColumn)
                MyBase.Columns.Add(IDDBColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Copies RowIdentifier into the base primary key column, so the PKEY of a row made by
            ''' NewRow starts equal to that row's identifier.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a USERDATAENIDBERRow for this table and passes it through InitRow before
            ''' returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow creates, which is USERDATAENIDBERRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns the enumTableKind member with underlying value 2, the same as
            ''' USERDATZUIDBERTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return CType(2, enumTableKind)
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERDATAENIDBERTable. Each property looks up its column on the owning
            ''' table at each access and reads or writes it through the base Get and Set.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Binds the row to the table whose column fields the properties below will read.
                ''' </summary>
                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Throws InvalidCastException if the row's container is not a
                        ' USERDATAENIDBERTable, since DirectCast does no conversion.
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        ' Integer access to IDX. A row that never set it returns whatever the
                        ' column gives back for a missing value, and that column was given 0.
                        Return Me.[Get](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        ' The VALUE column. The property shares its name, case-insensitively, with
                        ' the setter parameter below.
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        ' The setter parameter named value is what gets stored. The property VALUE
                        ' is not reached from inside its own setter.
                        Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' Last property, matching VALUEDBColumn, the last field that AddColumns
                        ' registers for this table.
                        Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class VGARTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Columns for the VGART table. It has the key, REFPKEY, IDX and the VALUE group like
            ''' the tables above, but no ID group, and adds VALUE1 to VALUE5.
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
            ''' VALUE1 to VALUE5 are plain String columns with Nothing as their second argument and
            ''' no filters, the same as the other string columns.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)
            Public ReadOnly VALUE3Column As ModelColumn(Of String)
            Public ReadOnly VALUE4Column As ModelColumn(Of String)
            Public ReadOnly VALUE5Column As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless, protected constructor that Clone uses. It creates the same thirteen
            ''' columns as the parent constructor, and the two bodies must stay in step.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VGART")
                ' The only column created with IsPKey = True in this table.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
                VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing, New ModelColumnFilter() {})
                VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing, New ModelColumnFilter() {})
                VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing, New ModelColumnFilter() {})
                ' The columns are created before this call and before InitClass, the same order
                ' the other tables use.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the VGART table to an AKTETable parent and otherwise builds the same
            ''' columns as the protected constructor.
            ''' </summary>
            Public Sub New(parentTable As AKTETable)
                MyBase.New("VGART", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
                VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing, New ModelColumnFilter() {})
                VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing, New ModelColumnFilter() {})
                VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing, New ModelColumnFilter() {})
                ' The column fields are assigned above this call, so the registration step sees
                ' every VGART column.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from a VGART table built without a parent by the protected
            ''' constructor. InitClone then handles that instance and returns it as a ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New VGARTTable())
            End Function

        End Class


    End Class

End Namespace
