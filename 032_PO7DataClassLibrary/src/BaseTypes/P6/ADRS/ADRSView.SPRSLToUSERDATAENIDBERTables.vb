' Defines three child tables of the ADRS view (SPRSL, STATUS and USERDATAENIDBER), each as a
' ModelTable subclass with a nested typed row class. Each table creates its ModelColumn objects in
' a constructor, registers them in Columns through AddColumns, and then calls InitClass. The
' protected parentless constructor serves Clone, and the public one takes the owning ADRSTable.
' New rows come from NewRow, which binds a row to the table and lets InitRow copy the row's
' RowIdentifier into the primary key column. Row properties reach their column by casting the
' row's _container back to the owning table type.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.ADRS
    Partial Public Class ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class SPRSLTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Parentless constructor used by Clone. It builds the same column set as the public
            ''' constructor, so a cloned table has the same columns as one created with a parent.
            ''' </summary>
            Protected Sub New()
                ' "SPRSL" is the table name handed to the base ModelTable; both constructors pass
                ' the same name and must keep doing so.
                MyBase.New("SPRSL")

                ' PKEY is marked as the key column before AddColumns registers it; InitRow later
                ' writes each new row's RowIdentifier into Me.PrimaryKeyColumn.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
                Me.PKEYColumn.IsPKey = True

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                ' IDX is the one Integer column of SPRSL; every other column created here holds
                ' strings, and the row accessors use the matching generic type.
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' AddColumns reads the column fields, so it has to come after all of the
                ' assignments above; InitClass then runs with the columns already in Columns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor that ties the table to its owning ADRSTable. It repeats the
            ''' column setup of the parentless constructor, so a new column has to be added in both
            ''' places, in AddColumns and as a row property.
            ''' </summary>
            Public Sub New(parentTable As ADRSTable)
                MyBase.New("SPRSL", parentTable)

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
                Me.PKEYColumn.IsPKey = True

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
            ''' Creates a fresh parentless instance with the protected constructor and lets the base
            ''' InitClone complete it. The result is returned typed as the base ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New SPRSLTable())
            End Function

            ''' <summary>
            ''' Registers the column objects in a fixed sequence: the key, REFPKEY, IDX, then VALUE
            ''' and its four companions. SPRSL sets no extended properties, unlike STATUS.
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
            ''' Gives a new row its primary key by casting it to ModelRowBase and writing its
            ''' RowIdentifier into PrimaryKeyColumn; the same row object is returned. For example,
            ''' if a row's RowIdentifier is X, its PKEY reads X afterwards. A row that does not
            ''' derive from ModelRowBase makes CType throw InvalidCastException.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Creates a row bound to this table and passes it through InitRow, so every row
            ''' created here already has its key set when the caller receives it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SPRSLRow(Me))
            End Function

            ''' <summary>
            ''' Reports SPRSLRow, the class that NewRow instantiates; the two must stay in step.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(SPRSLRow)
                End Get
            End Property

            ''' <summary>
            ''' Each of the three tables here reports PO7Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.PO7Table
                End Get
            End Property

            ''' <summary>
            ''' Typed row for SPRSL. Each property casts _container to SPRSLTable and passes that
            ''' table's column field to the base Get or Set. If a row sits in a container of another
            ''' type, the cast throws InvalidCastException.
            ''' </summary>
            Public Class SPRSLRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Takes SPRSLTable rather than a general table, which matches the cast every
                ''' property below performs on _container.
                ''' </summary>
                Public Sub New(table As SPRSLTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' When the row comes from NewRow, InitRow has already filled PKEY from
                ''' RowIdentifier; assigning it afterwards replaces that key.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, SPRSLTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, SPRSLTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, SPRSLTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, SPRSLTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is Integer from end to end: the column is ModelColumn(Of Integer) and both
                ''' Get and Set use Integer, so changing the column type means changing this
                ''' property as well.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, SPRSLTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, SPRSLTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE and its FIC, QMODE, INFOCONDPARAM and DB companions below are plain string
                ''' accessors for the columns of the same name.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, SPRSLTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, SPRSLTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, SPRSLTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, SPRSLTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, SPRSLTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, SPRSLTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, SPRSLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, SPRSLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, SPRSLTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, SPRSLTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' STATUS has the same eight columns as SPRSL plus VALUE1 to VALUE5. AddColumns gives four
        ''' of the five extra columns a ColFunction tag.
        ''' </summary>
        Public Class STATUSTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ReadOnly fields can be assigned only in a constructor, so both constructors below
            ''' set every one of them; a field that a constructor skips stays Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)
            Public ReadOnly VALUE3Column As ModelColumn(Of String)
            ''' <summary>
            ''' VALUE4 is the one Double column in STATUS, and the one extra column that gets no
            ''' ColFunction tag in AddColumns.
            ''' </summary>
            Public ReadOnly VALUE4Column As ModelColumn(Of Double)
            Public ReadOnly VALUE5Column As ModelColumn(Of String)

            ''' <summary>
            ''' Parentless constructor used by Clone; it mirrors the public constructor line for
            ''' line so clones keep all thirteen columns.
            ''' </summary>
            Protected Sub New()
                ' "STATUS" is the base table name; the public constructor passes the same name
                ' together with the parent.
                MyBase.New("STATUS")

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
                Me.PKEYColumn.IsPKey = True

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                ' The five extra columns: VALUE1, VALUE2, VALUE3 and VALUE5 are strings, and
                ' VALUE4 is Double.
                VALUE1Column = New ModelColumn(Of String)("VALUE1")
                VALUE2Column = New ModelColumn(Of String)("VALUE2")
                VALUE3Column = New ModelColumn(Of String)("VALUE3")
                VALUE4Column = New ModelColumn(Of Double)("VALUE4")
                VALUE5Column = New ModelColumn(Of String)("VALUE5")

                ' Every field is assigned before AddColumns reads it; InitClass follows once the
                ' columns are registered.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor that ties STATUS to its owning ADRSTable. Any column change made
            ''' here must also be made in the protected constructor, in AddColumns and in STATUSRow.
            ''' </summary>
            Public Sub New(parentTable As ADRSTable)
                MyBase.New("STATUS", parentTable)

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
                Me.PKEYColumn.IsPKey = True

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ModelColumn(Of String)("VALUE1")
                VALUE2Column = New ModelColumn(Of String)("VALUE2")
                VALUE3Column = New ModelColumn(Of String)("VALUE3")
                VALUE4Column = New ModelColumn(Of Double)("VALUE4")
                VALUE5Column = New ModelColumn(Of String)("VALUE5")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Same clone path as SPRSL: a new parentless STATUSTable goes to the base InitClone,
            ''' and its result is returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New STATUSTable())
            End Function

            ''' <summary>
            ''' Adds all thirteen columns. VALUE1, VALUE2, VALUE3 and VALUE5 each get a string under
            ''' the extended property key "ColFunction" right after they are added. VALUE4 and the
            ''' first eight columns get no value under that key.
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
                ' The tag strings are stored exactly as written; any code that reads "ColFunction"
                ' has to match them character for character.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
                Columns.Add(VALUE4Column)
                Columns.Add(VALUE5Column)
                VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
            End Sub

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column, as in SPRSL, so PKEY
            ''' equals RowIdentifier on every row that NewRow creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Binds a new STATUSRow to this table and gives it its key through InitRow before
            ''' returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New STATUSRow(Me))
            End Function

            ''' <summary>
            ''' Has to name the same class that NewRow constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(STATUSRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.PO7Table
                End Get
            End Property

            ''' <summary>
            ''' Typed row for STATUS. Its properties cast _container to STATUSTable, so the row has
            ''' to live in a STATUSTable or every accessor throws InvalidCastException.
            ''' </summary>
            Public Class STATUSRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As STATUSTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, STATUSTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, STATUSTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, STATUSTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, STATUSTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, STATUSTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, STATUSTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, STATUSTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, STATUSTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, STATUSTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, STATUSTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, STATUSTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, STATUSTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, STATUSTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, STATUSTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, STATUSTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, STATUSTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 to VALUE5 map one to one onto the extra columns. The ColFunction tags sit
                ''' on the columns, not on these properties.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return [Get](Of String)(CType(_container, STATUSTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, STATUSTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2() As String
                    Get
                        Return [Get](Of String)(CType(_container, STATUSTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, STATUSTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3() As String
                    Get
                        Return [Get](Of String)(CType(_container, STATUSTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, STATUSTable).VALUE3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Uses Double to match VALUE4Column, which is a ModelColumn(Of Double); it is the
                ''' one non-string accessor among the extra columns.
                ''' </summary>
                Public Property VALUE4() As Double
                    Get
                        Return [Get](Of Double)(CType(_container, STATUSTable).VALUE4Column)
                    End Get
                    Set(ByVal value As Double)
                        [Set](Of Double)(CType(_container, STATUSTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5() As String
                    Get
                        Return [Get](Of String)(CType(_container, STATUSTable).VALUE5Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, STATUSTable).VALUE5Column, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' USERDATAENIDBER holds two parallel groups of five string columns, ID and VALUE, each
            ''' with FIC, QMODE, INFOCONDPARAM and DB variants, after the usual PKEY, REFPKEY and
            ''' IDX.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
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
            ''' Parentless constructor used by Clone; it builds the same thirteen columns as the
            ''' public constructor.
            ''' </summary>
            Protected Sub New()
                ' "USERDATAENIDBER" is the base table name in both constructors.
                MyBase.New("USERDATAENIDBER")

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
                Me.PKEYColumn.IsPKey = True

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                ' The ID group is created before the VALUE group, and AddColumns registers them in
                ' that same sequence.
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' Column fields are all set before AddColumns reads them, and InitClass runs last.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor that ties the table to its owning ADRSTable; its column setup
            ''' must stay identical to the protected constructor.
            ''' </summary>
            Public Sub New(parentTable As ADRSTable)
                MyBase.New("USERDATAENIDBER", parentTable)

                Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
                Me.PKEYColumn.IsPKey = True

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones through a new parentless USERDATAENIDBERTable handed to the base InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' Registers the key, REFPKEY and IDX, then the ID group, then the VALUE group. This
            ''' table sets no extended properties.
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
            ''' Same key rule as the other two tables: the row's RowIdentifier becomes its primary
            ''' key value.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Creates a USERDATAENIDBERRow bound to this table and keys it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Matches the row class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports the same PO7Table kind as SPRSL and STATUS.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.PO7Table
                End Get
            End Property

            Partial Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Requires a USERDATAENIDBERTable, which matches the cast the PKEY property
                ''' performs on _container.
                ''' </summary>
                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes the key through the table's PKEYColumn. NewRow has already
                ''' filled it from RowIdentifier, so setting it afterwards replaces that key.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class
End Namespace
