Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOCL
    Partial Public Class DOCLView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class REFTRAITTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Registers the table's columns in one fixed sequence: eight untagged columns first,
            ''' then VALUE1 through VALUE23, each tagged right after it is added. Every Add call
            ''' reads a column field, so those fields must already be assigned when this runs, or
            ''' Nothing is passed to Columns.Add.
            ''' </summary>
            Protected Sub AddColumns()

                ' PKEY, REFPKEY and IDX lead the list. None of these three, nor VALUE, VALUEFIC,
                ' VALUEQMODE, VALUEINFOCONDPARAM or VALUEDB below, gets a ColFunction entry.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

                ' From here on, each numbered VALUE column gets a string under the
                ' ExtendedProperties key "ColFunction". The tag sits on the column object itself,
                ' so code holding only the column can tell which role it has. For example, a
                ' search for "UNITMIN" leads to VALUE14Column.
                Columns.Add(VALUE1Column)
                VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"

                ' The tags are plain string literals with no shared constant. Any code that looks
                ' a column up by its tag must use these exact strings, so renaming a tag here
                ' changes what such a lookup finds.
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE4Column)
                VALUE4Column.ExtendedProperties("ColFunction") = "SQMODE"
                ' All 23 tag strings in this method differ from one another, so within this table
                ' each tag picks out exactly one column.
                Columns.Add(VALUE5Column)
                VALUE5Column.ExtendedProperties("ColFunction") = "LKEY"
                Columns.Add(VALUE6Column)
                VALUE6Column.ExtendedProperties("ColFunction") = "VFCNTX"
                Columns.Add(VALUE7Column)
                VALUE7Column.ExtendedProperties("ColFunction") = "VFMODE"
                Columns.Add(VALUE8Column)
                VALUE8Column.ExtendedProperties("ColFunction") = "WITHDATE"
                Columns.Add(VALUE9Column)
                VALUE9Column.ExtendedProperties("ColFunction") = "WITHREFERENCE"
                Columns.Add(VALUE10Column)
                VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
                Columns.Add(VALUE11Column)
                VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
                ' VALUE12 through VALUE18, and VALUE21, carry unit- and currency-related tags.
                ' REFTRAITRow still reads and writes all of them as String, so any numeric meaning
                ' is not enforced through these accessors.
                Columns.Add(VALUE12Column)
                VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
                Columns.Add(VALUE13Column)
                VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
                Columns.Add(VALUE14Column)
                VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"
                Columns.Add(VALUE15Column)
                VALUE15Column.ExtendedProperties("ColFunction") = "UNITMAX"
                Columns.Add(VALUE16Column)
                VALUE16Column.ExtendedProperties("ColFunction") = "USEUNITMIN"
                Columns.Add(VALUE17Column)
                VALUE17Column.ExtendedProperties("ColFunction") = "USEUNITMAX"
                Columns.Add(VALUE18Column)
                VALUE18Column.ExtendedProperties("ColFunction") = "CURRENCYID"
                Columns.Add(VALUE19Column)
                VALUE19Column.ExtendedProperties("ColFunction") = "ISATTRIBUTE"
                ' The tag is the only thing telling these numbered columns apart besides their
                ' names. Swapping two tag lines swaps the roles of the two columns while their
                ' accessors stay the same.
                Columns.Add(VALUE20Column)
                VALUE20Column.ExtendedProperties("ColFunction") = "COLORGRADIENT"
                Columns.Add(VALUE21Column)
                VALUE21Column.ExtendedProperties("ColFunction") = "UNITIDVALUE"
                Columns.Add(VALUE22Column)
                VALUE22Column.ExtendedProperties("ColFunction") = "WITHCOLORSCALE"
                ' ONLYONCE on VALUE23 is the last tag. A new numbered column would be added and
                ' tagged after it, and it would also need an accessor on REFTRAITRow to be
                ' reachable by property.
                Columns.Add(VALUE23Column)
                VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"
            End Sub

            ''' <summary>
            ''' Prepares a newly built row before it is handed out. It writes the row's
            ''' RowIdentifier into the table's PrimaryKeyColumn, then calls the base InitRow, so the
            ''' base sees a row whose key is already filled. The implicit conversion to REFTRAITRow
            ''' needs result to really be a REFTRAITRow; any other ModelRow fails with an invalid
            ''' cast at run time.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                Dim row As REFTRAITTable.REFTRAITRow = result

                ' The key is written through result.Item rather than a typed property, so this
                ' line works with whichever column PrimaryKeyColumn names.
                result.Item(PrimaryKeyColumn) = row.RowIdentifier

                Return MyBase.InitRow(result)
            End Function

            ''' <summary>
            ''' This is the factory path. It binds a new REFTRAITRow to this table and runs it
            ''' through InitRow, so a row obtained here already has its key set. A row built
            ''' directly with New REFTRAITRow skips that step.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New REFTRAITRow(Me))
            End Function

            ''' <summary>
            ''' Names REFTRAITRow as the row class, the same type NewRow builds. The two must change
            ''' together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(REFTRAITRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns the enumTableKind member whose underlying value is 2, the same value
            ''' USERDATAENIDBERTable reports. Because the member is cast from a literal, renumbering
            ''' the enum would change which member this is.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return CType(2, PatConstants.enumTableKind)
                End Get
            End Property

            ''' <summary>
            ''' REFTRAITRow holds no column references of its own. Each accessor casts _container to
            ''' REFTRAITTable and takes the column field from it, so a row only works while its
            ''' container is a REFTRAITTable. Otherwise DirectCast throws, and a container of
            ''' Nothing makes the member access fail.
            ''' </summary>
            Public Class REFTRAITRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed in is the one the row's accessors expect to find through
                ''' _container. NewRow supplies Me here.
                ''' </summary>
                Public Sub New(table As REFTRAITTable)
                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' PKEY reads and writes the PKEY column as String. Rows made by NewRow have
                ''' already had their primary key column filled by InitRow.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' CObj before DirectCast routes the cast through Object, so it compiles
                        ' whatever the declared type of _container is. The type check then happens
                        ' at run time on every get and set.
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY is a plain String column with no key flag or tag set in this class.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer accessor. Get(Of Integer) and Set(Of Integer) carry that
                ''' type, while every other property goes through String.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(CObj(_container), REFTRAITTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(DirectCast(CObj(_container), REFTRAITTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE through VALUEDB are the five untagged String columns added right after
                ''' IDX.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 to VALUE23 map one-to-one to the numbered columns that AddColumns tags.
                ''' For example, VALUE1 reads the column tagged NULLALLOWED and VALUE2 the one
                ''' tagged INSTEADOFNULL.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE5Column, value)
                    End Set
                End Property

                Public Property VALUE6 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE6Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE6Column, value)
                    End Set
                End Property

                Public Property VALUE7 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE7Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE7Column, value)
                    End Set
                End Property

                Public Property VALUE8 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE8Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE8Column, value)
                    End Set
                End Property

                Public Property VALUE9 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE9Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE9Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE10 reads the column tagged PROTECT. The accessor itself applies no
                ''' protection; it only reads and writes the string.
                ''' </summary>
                Public Property VALUE10 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE10Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE10Column, value)
                    End Set
                End Property

                Public Property VALUE11 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE11Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE11Column, value)
                    End Set
                End Property

                Public Property VALUE12 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE12Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE12Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE13 reads the column tagged UNITDECIMAL. The value comes back as String, so
                ''' a caller that needs a number must convert it.
                ''' </summary>
                Public Property VALUE13 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE13Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE13Column, value)
                    End Set
                End Property

                Public Property VALUE14 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE14Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE14Column, value)
                    End Set
                End Property

                Public Property VALUE15 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE15Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE15Column, value)
                    End Set
                End Property

                Public Property VALUE16 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE16Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE16Column, value)
                    End Set
                End Property

                Public Property VALUE17 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE17Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE17Column, value)
                    End Set
                End Property

                Public Property VALUE18 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE18Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE18Column, value)
                    End Set
                End Property

                Public Property VALUE19 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE19Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE19Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE20 reads the column tagged COLORGRADIENT, and VALUE22 below reads the one
                ''' tagged WITHCOLORSCALE.
                ''' </summary>
                Public Property VALUE20 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE20Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE20Column, value)
                    End Set
                End Property

                Public Property VALUE21 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE21Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE21Column, value)
                    End Set
                End Property

                Public Property VALUE22 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE22Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE22Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE23 is the last accessor and reads the column tagged ONLYONCE, which is also
                ''' the last column AddColumns registers.
                ''' </summary>
                Public Property VALUE23 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE23Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), REFTRAITTable).VALUE23Column, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Unlike REFTRAITTable, this table creates its own column objects in its constructors and
        ''' sets no ColFunction tags. Next to the VALUE group it has five ID-prefixed columns: ID,
        ''' IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column fields are ReadOnly, so they can only be assigned in a constructor. That
            ''' is why both constructors build the full set themselves.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDXColumn is the only Integer column. It is constructed with 0, where every String
            ''' column is constructed with Nothing.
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
            ''' The protected parameterless constructor builds a table named USERDATAENIDBER with no
            ''' parent table. Clone uses it.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")

                ' Only PKEYColumn is flagged IsPKey. Every column must exist before AddColumns
                ' runs, because AddColumns adds these fields as they are at that moment.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                ' The VALUE group is created after the ID group, matching the order the fields are
                ' declared in.
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns runs before InitClass, so InitClass sees all thirteen columns already
                ' registered.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor for a table attached to a DOCLTable parent. Apart from passing
            ''' parentTable to the base, it repeats the parameterless constructor step for step, so
            ''' any change to the column list must be made in both.
            ''' </summary>
            Public Sub New(parentTable As DOCLTable)
                MyBase.New("USERDATAENIDBER", parentTable)

                ' Same thirteen columns, names and defaults as in the parameterless constructor.
                ' Any difference between the two would make tables built by Clone differ from
                ' those built with a parent.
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

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds an empty table through the parameterless constructor, which has its own fresh
            ''' columns and no parent. It then passes that table to InitClone and returns the
            ''' result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable)
            End Function

            ''' <summary>
            ''' Adds all thirteen columns in declaration order: PKEY, REFPKEY and IDX, then the five
            ''' ID columns, then the five VALUE columns.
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
                ' The VALUE group mirrors the ID group column for column, in the same suffix
                ' order: none, FIC, QMODE, INFOCONDPARAM, DB.
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub


            ''' <summary>
            ''' Follows the same pattern as REFTRAITRow. Every accessor finds its column by casting
            ''' _container to USERDATAENIDBERTable at run time, so these rows only work inside such
            ''' a table.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' PKEY reads PKEYColumn, the one column flagged IsPKey in both constructors.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is read and written as Integer, matching the Integer column constructed with
                ''' 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(CObj(_container), USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(DirectCast(CObj(_container), USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ID through IDDB mirror VALUE through VALUEDB further down, one String accessor
                ''' per column.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The VALUE group accessors are the same String get-and-set pairs as the ID group,
                ''' each pointing at its own column field.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the last of the thirteen accessors and matches the last column
                ''' AddColumns registers.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(CObj(_container), USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

            ''' <summary>
            ''' Works in the same order as REFTRAITTable.InitRow: it writes RowIdentifier into
            ''' PrimaryKeyColumn and then runs the base InitRow. Result must be a
            ''' USERDATAENIDBERRow, or the implicit conversion throws.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                Dim row As USERDATAENIDBERRow = result

                result.Item(PrimaryKeyColumn) = row.RowIdentifier

                Return MyBase.InitRow(result)
            End Function

            ''' <summary>
            ''' Builds a row bound to this table and returns it after InitRow, so every row from
            ''' here starts with its key filled.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must stay in step with the class NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns the same enum value, 2, as REFTRAITTable.TableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return CType(2, PatConstants.enumTableKind)
                End Get
            End Property

        End Class

        Partial Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' USERDATZUIDBERTable declares the same thirteen ReadOnly columns, with the same names
            ''' and types, as USERDATAENIDBERTable. Being ReadOnly, each can only be assigned in a
            ''' constructor of this class.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDXColumn is again the only Integer column. All the others are String.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            ''' <summary>
            ''' The VALUE group follows the ID group in the same order as in USERDATAENIDBERTable.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        End Class


    End Class
End Namespace
