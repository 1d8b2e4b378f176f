' Defines typed table and row classes nested in RGPOView, each table taking an RGKO__RGKOTable as
' its parent. Every table follows one construction sequence: create its ModelColumn objects with
' PKEY flagged IsPKey, register them in Columns in a fixed order, then call InitClass. New rows
' pass from NewRow through InitRow, which writes the row's RowIdentifier into the primary key
' column before any caller touches the row. Each row property looks up its column on the owning
' table and reads or writes through the base [Get] and [Set]. All three filled-in tables report
' themselves as views, and RGKO__ADRSNRTable differs from RGKO__ADRSAPTable only by two extra
' string columns.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RGPO
    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class RGKO__VARFLDIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Names the table RGKO__VARFLDIDBER and hands the parent to the base before any column
            ''' exists, then builds thirteen columns. IDX is the only Integer column and PKEY is the
            ''' only one flagged IsPKey.
            ''' </summary>
            Public Sub New(parentTable As RGKO__RGKOTable)
                MyBase.New("RGKO__VARFLDIDBER", parentTable)

                ' IsPKey is set here, at creation, so the flag is already on the object when
                ' AddColumns registers it.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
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

                ' All column fields must be assigned before this call, because AddColumns adds
                ' whatever the fields hold at that moment. Moving it above the assignments would
                ' hand Nothing to Columns.Add for every column.
                AddColumns()
                ' InitClass is called last, once Columns holds the complete set in the order
                ' AddColumns fixes.
                InitClass()

            End Sub

            ''' <summary>
            ''' Hands InitClone a new instance built without a parent argument and returns
            ''' InitClone's result. That instance runs its own constructor, so it creates its own
            ''' column objects instead of sharing this table's.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RGKO__VARFLDIDBERTable)

            End Function

            ''' <summary>
            ''' Shadows hides any base member named AddColumns, so the constructor's call binds to
            ''' this list, while base-class code that calls AddColumns still reaches the base
            ''' version. The order of Add calls is the column order: PKEY, REFPKEY and IDX first,
            ''' then ID through IDDB, then VALUE through VALUEDB.
            ''' </summary>
            Protected Shadows Sub AddColumns()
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
            ''' Runs the base row setup first, so nothing the base does can overwrite the key value
            ''' written afterwards.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                MyBase.InitRow(result)
                ' Seeds the key column from the row's own RowIdentifier, so each row produced by
                ' NewRow has a key value without the caller supplying one.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            ''' <summary>
            ''' Builds the typed row bound to this table and always routes it through InitRow. A row
            ''' created directly with New RGKO__VARFLDIDBERRow(table) skips InitRow and gets no
            ''' seeded key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RGKO__VARFLDIDBERRow(Me))

            End Function
            ''' <summary>
            ''' Must name the same class that NewRow instantiates; changing one without the other
            ''' makes the reported type disagree with the rows actually produced.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(RGKO__VARFLDIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Classifies the table as a view rather than any other enumTableKind value; the two
            ''' other tables with bodies here report the same.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' Typed accessors over one row of RGKO__VARFLDIDBERTable. The properties hold no
            ''' values of their own, and every read and write goes through the base [Get] and [Set]
            ''' with a column taken from the owning table.
            ''' </summary>
            Public Class RGKO__VARFLDIDBERRow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' Passes the owning table to the base. The properties below cast _container to
                ''' RGKO__VARFLDIDBERTable, and CType throws InvalidCastException if the container
                ''' is any other type.
                ''' </summary>
                Public Sub New(table As RGKO__VARFLDIDBERTable)
                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' The column is looked up on every access rather than cached in the row, so the
                ''' row always uses whatever column object its container holds at that moment.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, RGKO__VARFLDIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' Writing PKEY replaces the RowIdentifier value that InitRow stored, if
                        ' PKEY is the table's PrimaryKeyColumn.
                        [Set](CType(_container, RGKO__VARFLDIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, RGKO__VARFLDIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__VARFLDIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Integer-typed accessor in this row, matching the ModelColumn(Of
                ''' Integer) created for IDX in the constructor.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, RGKO__VARFLDIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, RGKO__VARFLDIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The five ID-prefixed properties, ID through IDDB, exist only on this row type;
                ''' the ADRSAP and ADRSNR rows have none of them.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return [Get](CType(_container, RGKO__VARFLDIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__VARFLDIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, RGKO__VARFLDIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__VARFLDIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, RGKO__VARFLDIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__VARFLDIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, RGKO__VARFLDIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__VARFLDIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, RGKO__VARFLDIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__VARFLDIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE through VALUEDB follow the same accessor pattern and column names as in
                ''' the two tables below, but each casts to its own table type, so a row cannot be
                ''' read through another table's columns.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, RGKO__VARFLDIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__VARFLDIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, RGKO__VARFLDIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__VARFLDIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, RGKO__VARFLDIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__VARFLDIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, RGKO__VARFLDIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__VARFLDIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, RGKO__VARFLDIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__VARFLDIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same layout as RGKO__VARFLDIDBERTable without the five ID columns, giving eight columns
        ''' in all. Both its column fields and its parentless constructor are declared here.
        ''' </summary>
        Public Class RGKO__ADRSAPTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ReadOnly fields can only be assigned inside a constructor, which is why both
            ''' constructors repeat every assignment instead of sharing a helper method.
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
            ''' Parentless constructor that Clone calls. Protected lets Clone and subclasses create
            ''' an instance while outside code must use the constructor that takes a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RGKO__ADRSAP")

                ' Any change to a column here must be repeated in the public constructor, or
                ' clones and parented tables will end up with different column definitions.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' As in the parented constructor, the assignments above must come before
                ' AddColumns and InitClass.
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Parented constructor that builds the same eight columns as the parentless one,
            ''' differing only in the parent passed to the base.
            ''' </summary>
            Public Sub New(parentTable As RGKO__RGKOTable)
                MyBase.New("RGKO__ADRSAP", parentTable)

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
            ''' Uses the parentless constructor, so the clone starts with no parent and its own
            ''' fresh column objects before InitClone receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RGKO__ADRSAPTable)

            End Function

            ''' <summary>
            ''' Registers the eight columns in order: PKEY, REFPKEY and IDX, then VALUE through
            ''' VALUEDB. The Shadows binding works the same way as in RGKO__VARFLDIDBERTable.
            ''' </summary>
            Protected Shadows Sub AddColumns()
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
            ''' Same key seeding as the first table: the base setup runs first, then RowIdentifier
            ''' is written into PrimaryKeyColumn.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                MyBase.InitRow(result)
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            ''' <summary>
            ''' Only rows created through NewRow pass through InitRow and receive the seeded key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RGKO__ADRSAPRow(Me))

            End Function
            ''' <summary>
            ''' Kept in step with the row class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(RGKO__ADRSAPRow)
                End Get
            End Property
            ''' <summary>
            ''' Reports the table as a view, as the other two tables here do.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' Typed accessors for RGKO__ADRSAPTable rows; each property casts _container to that
            ''' table type and delegates to [Get] and [Set].
            ''' </summary>
            Public Class RGKO__ADRSAPRow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' Rows must be created with an RGKO__ADRSAPTable, because the property casts below
                ''' fail for any other container type.
                ''' </summary>
                Public Sub New(table As RGKO__ADRSAPTable)
                    MyBase.New(table)

                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, RGKO__ADRSAPTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__ADRSAPTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, RGKO__ADRSAPTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__ADRSAPTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer accessor backed by the table's ModelColumn(Of Integer); it is the only
                ''' non-string property on this row.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, RGKO__ADRSAPTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, RGKO__ADRSAPTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, RGKO__ADRSAPTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__ADRSAPTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, RGKO__ADRSAPTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__ADRSAPTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, RGKO__ADRSAPTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__ADRSAPTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, RGKO__ADRSAPTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__ADRSAPTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, RGKO__ADRSAPTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__ADRSAPTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Repeats the RGKO__ADRSAPTable layout and adds VALUE1 and VALUE2, which become the ninth
        ''' and tenth columns added.
        ''' </summary>
        Public Class RGKO__ADRSNRTable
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
            ''' The two fields that RGKO__ADRSAPTable lacks; both must be assigned in each
            ''' constructor and added in AddColumns.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)

            ''' <summary>
            ''' Parentless constructor for Clone; its column list must match the parented
            ''' constructor's, including VALUE1 and VALUE2.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RGKO__ADRSNR")

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)

                ' AddColumns reads all ten fields, so every assignment above, including VALUE1 and
                ' VALUE2, has to come before this call.
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Parented constructor with the same ten columns as the parentless one; only the base
            ''' call differs.
            ''' </summary>
            Public Sub New(parentTable As RGKO__RGKOTable)
                MyBase.New("RGKO__ADRSNR", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Builds the clone through the protected parentless constructor, so the copy starts
            ''' without a parent and with new column objects.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RGKO__ADRSNRTable)

            End Function

            ''' <summary>
            ''' Registers ten columns in order. VALUE1 and VALUE2 come last, after VALUEDB, so the
            ''' first eight positions match RGKO__ADRSAPTable.
            ''' </summary>
            Protected Shadows Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(VALUE1Column)
                Columns.Add(VALUE2Column)

            End Sub

            ''' <summary>
            ''' Base setup first, then the key column receives the row's RowIdentifier, exactly as
            ''' in the other tables.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                MyBase.InitRow(result)
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            ''' <summary>
            ''' Creates an RGKO__ADRSNRRow bound to this table and routes it through InitRow so that
            ''' its key is seeded.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RGKO__ADRSNRRow(Me))

            End Function
            ''' <summary>
            ''' Must keep naming the class that NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(RGKO__ADRSNRRow)
                End Get
            End Property
            ''' <summary>
            ''' Reports the table as a view.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' Typed accessors for RGKO__ADRSNRTable rows, with the same eight properties as
            ''' RGKO__ADRSAPRow plus VALUE1 and VALUE2.
            ''' </summary>
            Public Class RGKO__ADRSNRRow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' The properties cast _container to RGKO__ADRSNRTable, so a row built with any
                ''' other table type fails on its first property access.
                ''' </summary>
                Public Sub New(table As RGKO__ADRSNRTable)
                    MyBase.New(table)

                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, RGKO__ADRSNRTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__ADRSNRTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, RGKO__ADRSNRTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__ADRSNRTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, RGKO__ADRSNRTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, RGKO__ADRSNRTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, RGKO__ADRSNRTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__ADRSNRTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, RGKO__ADRSNRTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__ADRSNRTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, RGKO__ADRSNRTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__ADRSNRTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, RGKO__ADRSNRTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__ADRSNRTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, RGKO__ADRSNRTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__ADRSNRTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads the VALUE1 column that only RGKO__ADRSNRTable defines; no other row class
                ''' here exposes it.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](CType(_container, RGKO__ADRSNRTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__ADRSNRTable).VALUE1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern for VALUE2, the last column that AddColumns registers.
                ''' </summary>
                Public Property VALUE2 As String
                    Get
                        Return [Get](CType(_container, RGKO__ADRSNRTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, RGKO__ADRSNRTable).VALUE2Column, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class RGKO__AUFBREGSLTable
            Inherits ObroFen.Data.Specialized.ModelTable

        End Class

    End Class

End Namespace
