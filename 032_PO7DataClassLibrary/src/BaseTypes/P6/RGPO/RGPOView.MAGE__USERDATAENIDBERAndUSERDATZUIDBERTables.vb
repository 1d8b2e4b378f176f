' Declares typed table and row classes nested in RGPOView, each table built on ModelTable and each
' row on ModelRow. MAGE__USERDATAENIDBERTable and MAGE__USERDATZUIDBERTable define the same
' thirteen columns under different table names, and the partial RGKO__RGKOST01Table supplies a
' constructor. Every table creates its ModelColumn fields in its constructor, registers them with
' AddColumns and only then calls InitClass. Rows are made through NewRow, which builds the typed
' row around its table and then lets InitRow copy the row identifier into the primary key column.
' Each typed row property casts the row's _container back to its own table class and reads or
' writes through that table's column field, so a row and its table must always be of matching
' types.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RGPO

    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class MAGE__REGABRSTUFETable
            Inherits ObroFen.Data.Specialized.ModelTable

            '''<summary>
            '''Row of the MAGE__REGABRSTUFETable Table.
            '''</summary>
            Partial Public Class MAGE__REGABRSTUFERow
                Inherits ObroFen.Data.ModelRow

                '''<summary>
                '''Access to column VALUEINFOCONDPARAM.
                '''</summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        ' Reads the VALUEINFOCONDPARAM column by casting the row's _container to
                        ' MAGE__REGABRSTUFETable and using that table's column definition as the
                        ' key, so the value lives in the row's storage rather than in a field of
                        ' this property; if _container is not a MAGE__REGABRSTUFETable, CType
                        ' throws InvalidCastException.
                        Return Me.Get(CType(_container, MAGE__REGABRSTUFETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        ' Writes through the same column definition the getter reads, so a value
                        ' set here is what a later read of VALUEINFOCONDPARAM returns for this
                        ' row.
                        Me.[Set](CType(_container, MAGE__REGABRSTUFETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column VALUEDB.
                '''</summary>
                Public Property VALUEDB() As String
                    Get
                        ' Follows the same cast-and-lookup pattern as VALUEINFOCONDPARAM, using
                        ' the table's VALUEDBColumn field as the key into the row.
                        Return Me.Get(CType(_container, MAGE__REGABRSTUFETable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__REGABRSTUFETable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

        End Class

        ''' <summary>
        ''' Table whose row type is MAGE__USERDATAENIDBERRow; its column fields are ReadOnly and
        ''' filled in the constructors, which is why both constructors repeat the same column set-up
        ''' instead of sharing one helper.
        ''' </summary>
        Public Class MAGE__USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            '''<summary>
            '''Column definition for column PKEY.
            '''</summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column REFPKEY.
            '''</summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column IDX.
            '''</summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            '''<summary>
            '''Column definition for column ID.
            '''</summary>
            Public ReadOnly IDColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column IDFIC.
            '''</summary>
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column IDQMODE.
            '''</summary>
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column IDINFOCONDPARAM.
            '''</summary>
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column IDDB.
            '''</summary>
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column VALUE.
            '''</summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column VALUEFIC.
            '''</summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column VALUEQMODE.
            '''</summary>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column VALUEINFOCONDPARAM.
            '''</summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column VALUEDB.
            '''</summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            '''<summary>
            '''Constructor for MAGE__USERDATAENIDBERTable class.
            '''</summary>
            Protected Sub New()
                ' The parameterless constructor is Protected, so outside code must use the
                ' parent-table constructor, while Clone still reaches this one; only the table
                ' name is passed to the base, no parent.
                MyBase.New("MAGE__USERDATAENIDBER")
                ' PKEY is the only column created here with IsPKey set, and InitRow later fills
                ' the primary key column of each new row, so every row gets a key value at
                ' creation.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX is the only Integer column and defaults to 0, while every String column in
                ' this table defaults to Nothing.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Columns must be created before AddColumns runs, since AddColumns adds the field
                ' values to Columns and would add Nothing for any field still unassigned;
                ' InitClass is called last, after the column set is complete.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor that ties this table to a MAGE__MAGETable parent; apart from the
            ''' extra base argument it builds the same thirteen columns as the Protected
            ''' constructor, and the two must be kept in step when a column is added or removed.
            ''' </summary>
            Public Sub New(parentTable As MAGE__MAGETable)
                ' Same table name as the Protected constructor, with the parent table passed on to
                ' the base.
                MyBase.New("MAGE__USERDATAENIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Same order as in the Protected constructor: every field is assigned before
                ' registration and InitClass follows it.
                AddColumns()
                InitClass()
            End Sub

            '''<summary>
            '''Fabric method
            '''</summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Builds a fresh instance through the Protected constructor, so it starts without
                ' a parent table, and hands it to InitClone; the result of InitClone is returned
                ' as the clone.
                Return (InitClone(New MAGE__USERDATAENIDBERTable))
            End Function

            '''<summary>
            '''Add columns to the column collection
            '''</summary>
            Protected Sub AddColumns()
                ' Columns are added in a fixed order, PKEY first, then REFPKEY and IDX, with
                ' VALUEDB as the thirteenth and last, which fixes their position in the Columns
                ' collection.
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

            '''<summary>
            '''Initializes a new row
            '''</summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Copies the row's RowIdentifier into the table's PrimaryKeyColumn, so a new row's
                ' key equals its identifier; the same row object is returned so NewRow can pass it
                ' straight on.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            '''<summary>
            '''Create a new row
            '''</summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' Creates the typed row around this table and passes it through InitRow before
                ' returning it, so every row obtained here already carries its primary key value;
                ' the result is typed as ModelRowBase, so callers cast it to
                ' MAGE__USERDATAENIDBERRow to use the typed properties.
                Return (InitRow(New MAGE__USERDATAENIDBERRow(Me)))
            End Function

            '''<summary>
            '''Row type that belongs to this table
            '''</summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Reports the nested row class, matching what NewRow actually constructs.
                    Return GetType(MAGE__USERDATAENIDBERRow)
                End Get
            End Property

            '''<summary>
            '''Table kind
            '''</summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' This table always reports the Container kind, whichever constructor was
                    ' used.
                    Return enumTableKind.Container
                End Get
            End Property

            '''<summary>
            '''Row of the MAGE__USERDATAENIDBERTable Table.
            '''</summary>
            Public Class MAGE__USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                '''<summary>
                '''Constructor
                '''</summary>
                Public Sub New(table As MAGE__USERDATAENIDBERTable)
                    ' The row stores its table through the base constructor; the typed properties
                    ' below rely on that table being a MAGE__USERDATAENIDBERTable when they cast
                    ' _container.
                    MyBase.New(table)
                End Sub

                '''<summary>
                '''Access to column PKEY.
                '''</summary>
                Public Property PKEY() As String
                    Get
                        ' Reads the primary key by casting _container to this row's table and
                        ' using that table's PKEYColumn as the key; for a row created through
                        ' NewRow this holds the RowIdentifier that InitRow wrote.
                        Return Me.Get(CType(_container, MAGE__USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' Writing PKEY replaces the value InitRow set from RowIdentifier, so after
                        ' this call the two can differ.
                        Me.[Set](CType(_container, MAGE__USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column REFPKEY.
                '''</summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column IDX.
                '''</summary>
                Public Property IDX() As Integer
                    Get
                        ' Reads through the Integer column, so the value comes back typed as
                        ' Integer rather than String.
                        Return Me.Get(CType(_container, MAGE__USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        ' Stores the Integer value under IDXColumn of the row's table, using the
                        ' same cast as the getter.
                        Me.[Set](CType(_container, MAGE__USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column ID.
                '''</summary>
                Public Property ID() As String
                    Get
                        ' Same cast-and-lookup pattern as PKEY, keyed by IDColumn; the column's
                        ' default is Nothing.
                        Return Me.Get(CType(_container, MAGE__USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column IDFIC.
                '''</summary>
                Public Property IDFIC() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column IDQMODE.
                '''</summary>
                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column IDINFOCONDPARAM.
                '''</summary>
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column IDDB.
                '''</summary>
                Public Property IDDB() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column VALUE.
                '''</summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(newValue As String)
                        ' The setter parameter is named newValue instead of value, which changes
                        ' nothing about how the column is written.
                        Me.[Set](CType(_container, MAGE__USERDATAENIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                '''<summary>
                '''Access to column VALUEFIC.
                '''</summary>
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column VALUEQMODE.
                '''</summary>
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column VALUEINFOCONDPARAM.
                '''</summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column VALUEDB.
                '''</summary>
                Public Property VALUEDB() As String
                    Get
                        ' Reads the last of the thirteen columns through the same cast of
                        ' _container.
                        Return Me.Get(CType(_container, MAGE__USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

        End Class

        ''' <summary>
        ''' Second table with the same thirteen columns, types, defaults and registration order as
        ''' MAGE__USERDATAENIDBERTable; only its table name and row type differ, so changes to one
        ''' column set usually need the same change here.
        ''' </summary>
        Public Class MAGE__USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            '''<summary>
            '''Column definition for column PKEY.
            '''</summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column REFPKEY.
            '''</summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column IDX.
            '''</summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            '''<summary>
            '''Column definition for column ID.
            '''</summary>
            Public ReadOnly IDColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column IDFIC.
            '''</summary>
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column IDQMODE.
            '''</summary>
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column IDINFOCONDPARAM.
            '''</summary>
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column IDDB.
            '''</summary>
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column VALUE.
            '''</summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column VALUEFIC.
            '''</summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column VALUEQMODE.
            '''</summary>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column VALUEINFOCONDPARAM.
            '''</summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            '''<summary>
            '''Column definition for column VALUEDB.
            '''</summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            '''<summary>
            '''Constructor for MAGE__USERDATZUIDBERTable class.
            '''</summary>
            Protected Sub New()
                ' Protected constructor used by Clone; it passes only the table name
                ' MAGE__USERDATZUIDBER to the base, with no parent.
                MyBase.New("MAGE__USERDATZUIDBER")
                ' PKEY is again the only column flagged IsPKey, and InitRow fills the primary key
                ' column of each new row.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Registration must come after all ReadOnly column fields are assigned, otherwise
                ' Nothing would be added to Columns; InitClass follows once the set is complete.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor taking the MAGE__MAGETable parent; it repeats the column set-up
            ''' because ReadOnly fields can only be assigned in a constructor.
            ''' </summary>
            Public Sub New(parentTable As MAGE__MAGETable)
                MyBase.New("MAGE__USERDATZUIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Same fixed sequence as the Protected constructor: assign every column, register
                ' them, then InitClass.
                AddColumns()
                InitClass()
            End Sub

            '''<summary>
            '''Fabric method
            '''</summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Builds a parentless instance through the Protected constructor and returns
                ' whatever InitClone produces from it.
                Return (InitClone(New MAGE__USERDATZUIDBERTable))
            End Function

            '''<summary>
            '''Add columns to the column collection
            '''</summary>
            Protected Sub AddColumns()
                ' Order matches the first table exactly: PKEY first and VALUEDB thirteenth and
                ' last.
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

            '''<summary>
            '''Initializes a new row
            '''</summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Sets the row's primary key column to its RowIdentifier and returns the same row,
                ' so NewRow hands out rows that already have a key.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            '''<summary>
            '''Create a new row
            '''</summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' Constructs a MAGE__USERDATZUIDBERRow bound to this table and runs it through
                ' InitRow; callers get a ModelRowBase and cast it to the typed row.
                Return (InitRow(New MAGE__USERDATZUIDBERRow(Me)))
            End Function

            '''<summary>
            '''Row type that belongs to this table
            '''</summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Must stay consistent with the row class that NewRow creates.
                    Return GetType(MAGE__USERDATZUIDBERRow)
                End Get
            End Property

            '''<summary>
            '''Table kind
            '''</summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' Container kind, the same as the first table.
                    Return enumTableKind.Container
                End Get
            End Property

            '''<summary>
            '''Row of the MAGE__USERDATZUIDBERTable Table.
            '''</summary>
            Public Class MAGE__USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                '''<summary>
                '''Constructor
                '''</summary>
                Public Sub New(table As MAGE__USERDATZUIDBERTable)
                    ' Binds the row to its table; every typed property casts that stored
                    ' _container back to MAGE__USERDATZUIDBERTable.
                    MyBase.New(table)
                End Sub

                '''<summary>
                '''Access to column PKEY.
                '''</summary>
                Public Property PKEY() As String
                    Get
                        ' Reads the key that InitRow wrote from RowIdentifier unless the PKEY
                        ' setter has replaced it since.
                        Return Me.Get(CType(_container, MAGE__USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column REFPKEY.
                '''</summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column IDX.
                '''</summary>
                Public Property IDX() As Integer
                    Get
                        ' IDX is read through an Integer column, and the column's default is 0.
                        Return Me.Get(CType(_container, MAGE__USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](CType(_container, MAGE__USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column ID.
                '''</summary>
                Public Property ID() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column IDFIC.
                '''</summary>
                Public Property IDFIC() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column IDQMODE.
                '''</summary>
                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column IDINFOCONDPARAM.
                '''</summary>
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column IDDB.
                '''</summary>
                Public Property IDDB() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column VALUE.
                '''</summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(newValue As String)
                        ' As in the first table, the setter parameter is named newValue; the write
                        ' goes through VALUEColumn like the other setters.
                        Me.[Set](CType(_container, MAGE__USERDATZUIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                '''<summary>
                '''Access to column VALUEFIC.
                '''</summary>
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column VALUEQMODE.
                '''</summary>
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column VALUEINFOCONDPARAM.
                '''</summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, MAGE__USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                '''<summary>
                '''Access to column VALUEDB.
                '''</summary>
                Public Property VALUEDB() As String
                    Get
                        ' Last column of this row; the cast fails with InvalidCastException if the
                        ' row's container is some other table type.
                        Return Me.Get(CType(_container, MAGE__USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](CType(_container, MAGE__USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

        End Class

        Partial Public Class RGKO__RGKOST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            '''<summary>
            '''Constructor for RGKO__RGKOST01Table class.
            '''</summary>
            Protected Sub New()
                ' Protected constructor for RGKO__RGKOST01Table; it passes only the table name to
                ' the base and assigns the column fields, following the same
                ' create-register-initialize order as the tables above.
                MyBase.New("RGKO__RGKOST01")
                ' PKEY is flagged as the primary key column here too; the other columns are plain.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' REFPKEYMAIN is a String column that defaults to Nothing, like REFPKEY.
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                ' OPSUMBTR and RGSUMBTR are Decimal columns that start at 0D, so an unset amount
                ' reads as zero rather than Nothing.
                OPSUMBTRColumn = New ModelColumn(Of Decimal)("OPSUMBTR", 0D)
                RGSUMBTRColumn = New ModelColumn(Of Decimal)("RGSUMBTR", 0D)
                ' Registration follows all six assignments, and InitClass runs only after the
                ' columns are in place.
                AddColumns()
                InitClass()
            End Sub

        End Class

    End Class

End Namespace
