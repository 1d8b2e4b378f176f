' Defines three typed child tables of RGPOView, each based on ModelTable, and a typed row class
' for each table. Each table keeps its columns as read-only ModelColumn fields and adds them to
' Columns in a fixed order in its constructor before calling InitClass. NewRow builds a row bound
' to its table and passes it through InitRow, which copies the row's RowIdentifier into the
' primary key column. The row properties cast their container back to the owning table type and
' hand the matching column field to the base Get or Set, so a table's column fields are what its
' rows read and write through.
Imports ObroFen.Data
Namespace BaseTypes.P6.RGPO
    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class RGKO__USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The only column in this table created with IsPKey set. Each column is built from its
            ''' name, a second argument that is Nothing for string columns and 0 for IDX, and an
            ''' empty ModelColumnFilter array, so no column here has any filter.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ''' <summary>
            ''' IDX is the only Integer column here, and the row's IDX property uses Int32, the same
            ''' type, so its Get and Set calls use the column's own type argument.
            ''' </summary>
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            ''' <summary>
            ''' First column of the ID group. Its five suffixes (none, FIC, QMODE, INFOCONDPARAM,
            ''' DB) match the VALUE group one for one, and AddColumns adds this whole group before
            ''' the VALUE group.
            ''' </summary>
            Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

            ''' <summary>
            ''' Parameterless constructor that passes no parent table; in this file only Clone calls
            ''' it. VB runs the field initializers right after MyBase.New, so the column fields
            ''' already exist when AddColumns reads them, and all 13 have been added to Columns
            ''' before InitClass is called.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RGKO__USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Constructor for a table under a RGKO__RGKOTable parent. It uses the same name
            ''' literal and the same AddColumns-then-InitClass order as the protected constructor,
            ''' and differs only in passing parentTable to the base constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As RGPOView.RGKO__RGKOTable)
                MyBase.New("RGKO__USERDATZUIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a new table with no parent through the protected constructor. Its field
            ''' initializers give the copy its own column objects, and the new table is then handed
            ''' to InitClone, whose result is returned as is.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RGPOView.RGKO__USERDATZUIDBERTable)
            End Function

            ''' <summary>
            ''' If the base class has an AddColumns with this signature, Overloads makes this one
            ''' hide it rather than override it, so the constructors call this version. The order of
            ''' the Add calls sets the order of Columns. A column field that is not added here stays
            ''' out of Columns, even though a row property could still pass it to Get or Set.
            ''' </summary>
            Protected Overloads Sub AddColumns()
                MyClass.Columns.Add(Me.PKEYColumn)
                MyClass.Columns.Add(Me.REFPKEYColumn)
                MyClass.Columns.Add(Me.IDXColumn)
                MyClass.Columns.Add(Me.IDColumn)
                MyClass.Columns.Add(Me.IDFICColumn)
                MyClass.Columns.Add(Me.IDQMODEColumn)
                MyClass.Columns.Add(Me.IDINFOCONDPARAMColumn)
                MyClass.Columns.Add(Me.IDDBColumn)
                MyClass.Columns.Add(Me.VALUEColumn)
                MyClass.Columns.Add(Me.VALUEFICColumn)
                MyClass.Columns.Add(Me.VALUEQMODEColumn)
                MyClass.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyClass.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' NewRow calls this on every row it creates. MyClass makes the call use this class's
            ''' PrimaryKeyColumn even if a derived class overrides it, and the row's RowIdentifier
            ''' is written into that column. The same row object that came in is returned.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(MyClass.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Creates a row bound to this table and passes it through InitRow before returning it.
            ''' A row built directly with its public constructor skips InitRow, so its key column is
            ''' not set from RowIdentifier.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New RGPOView.RGKO__USERDATZUIDBERTable.RGKO__USERDATZUIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Returns the same nested row class that NewRow creates; if the row class is renamed
            ''' or replaced, this property and NewRow have to change together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(RGPOView.RGKO__USERDATZUIDBERTable.RGKO__USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Multi, the same kind the other two tables in this file return.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Multi
                End Get
            End Property

            ''' <summary>
            ''' Typed row for RGKO__USERDATZUIDBER. Each property casts _container to
            ''' RGKO__USERDATZUIDBERTable and passes that table's column field to the base Get or
            ''' Set. If the container is not that table type or a type derived from it, DirectCast
            ''' throws InvalidCastException the first time any property is used.
            ''' </summary>
            Public Class RGKO__USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' The parameter type limits a row to this table type, which is the type the
                ''' property casts expect to find in _container.
                ''' </summary>
                Public Sub New(ByVal table As RGPOView.RGKO__USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' For rows created by NewRow, InitRow has already set this column from
                ''' RowIdentifier; assigning a new value overwrites it.
                ''' </summary>
                Public Property PKEY As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' The only non-string property. Int32 here must match the Integer type argument of
                ''' IDXColumn, because the same column is passed to Get(Of Int32) and Set(Of Int32).
                ''' </summary>
                Public Property IDX As System.Int32
                    Get
                        Return MyBase.Get(Of System.Int32)(DirectCast(_container, RGKO__USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As System.Int32)
                        MyBase.Set(Of System.Int32)(DirectCast(_container, RGKO__USERDATZUIDBERTable).IDXColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' The five ID-group properties follow the same cast-and-delegate pattern, and each
                ''' one pairs with the VALUE property of the same suffix further down.
                ''' </summary>
                Public Property ID As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).IDColumn, Value)
                    End Set
                End Property
                Public Property IDFIC As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).IDFICColumn, Value)
                    End Set
                End Property
                Public Property IDQMODE As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property IDDB As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).IDDBColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Start of the VALUE group. Together with PKEY, REFPKEY and IDX, these five
                ''' properties make up the full property set that the UZ and VGART rows also have.
                ''' </summary>
                Public Property VALUE As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the last column AddColumns adds, so it comes last in this table's
                ''' Columns.
                ''' </summary>
                Public Property VALUEDB As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__USERDATZUIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class


        End Class
        ''' <summary>
        ''' Table named RGKO__UZ. It is built, cloned and creates rows the same way as
        ''' RGKO__USERDATZUIDBERTable and has the same TableKind, but it has eight columns, PKEY,
        ''' REFPKEY, IDX and the VALUE group, and no ID group. Unlike that table it is not declared
        ''' Partial.
        ''' </summary>
        Public Class RGKO__UZTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Only key-flagged column of this table. Each of the eight columns here, like those of
            ''' the other tables, has an empty filter array.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ''' <summary>
            ''' Integer column created with 0, matching the Int32 IDX property of RGKO__UZRow.
            ''' </summary>
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

            ''' <summary>
            ''' Parameterless constructor that Clone uses. The field initializers have already run,
            ''' so AddColumns finds all eight fields set before InitClass is called.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RGKO__UZ")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Passes the same name literal as the protected constructor; the two differ only in
            ''' the parentTable argument given to the base constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As RGPOView.RGKO__RGKOTable)
                MyBase.New("RGKO__UZ", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy comes from the protected constructor with no parent and its own new column
            ''' fields, and it is returned from InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RGPOView.RGKO__UZTable)
            End Function

            ''' <summary>
            ''' Adds the eight columns in the order PKEY, REFPKEY, IDX, then the VALUE group, which
            ''' is the same order as RGKO__VGARTTable.
            ''' </summary>
            Protected Overloads Sub AddColumns()
                MyClass.Columns.Add(Me.PKEYColumn)
                MyClass.Columns.Add(Me.REFPKEYColumn)
                MyClass.Columns.Add(Me.IDXColumn)
                MyClass.Columns.Add(Me.VALUEColumn)
                MyClass.Columns.Add(Me.VALUEFICColumn)
                MyClass.Columns.Add(Me.VALUEQMODEColumn)
                MyClass.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyClass.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Same step as in the other tables: the row's RowIdentifier goes into this class's
            ''' PrimaryKeyColumn, and the incoming row is returned.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(MyClass.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Only rows created here go through InitRow; a row made with New RGKO__UZRow does not
            ''' get its key set.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New RGPOView.RGKO__UZTable.RGKO__UZRow(Me))
            End Function

            ''' <summary>
            ''' Has to name the same row class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(RGPOView.RGKO__UZTable.RGKO__UZRow)
                End Get
            End Property

            ''' <summary>
            ''' Multi, as for the other two tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Multi
                End Get
            End Property

            ''' <summary>
            ''' Typed row for RGKO__UZ. Every property casts _container to RGKO__UZTable, so a row
            ''' of this type fails with InvalidCastException if it is used with a container of
            ''' another table type, including the other two tables in this file.
            ''' </summary>
            Public Class RGKO__UZRow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' The table is passed to the base constructor, and the property casts later read
                ''' it back through _container.
                ''' </summary>
                Public Sub New(ByVal table As RGPOView.RGKO__UZTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Already holds the row's RowIdentifier when the row comes from NewRow.
                ''' </summary>
                Public Property PKEY As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__UZTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__UZTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__UZTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__UZTable).REFPKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Get and Set use Int32 here, the same type as the Integer argument of IDXColumn.
                ''' </summary>
                Public Property IDX As System.Int32
                    Get
                        Return MyBase.Get(Of System.Int32)(DirectCast(_container, RGKO__UZTable).IDXColumn)
                    End Get
                    Set(ByVal Value As System.Int32)
                        MyBase.Set(Of System.Int32)(DirectCast(_container, RGKO__UZTable).IDXColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' The VALUE-group properties read and write the columns of the same name through
                ''' the table's fields.
                ''' </summary>
                Public Property VALUE As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__UZTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__UZTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__UZTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__UZTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__UZTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__UZTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__UZTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__UZTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the last column this table adds.
                ''' </summary>
                Public Property VALUEDB As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__UZTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__UZTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class


        End Class
        ''' <summary>
        ''' Table named RGKO__VGART with the same eight columns in the same order as RGKO__UZTable.
        ''' The two differ only in their name string and their own types, and each row type casts
        ''' its container to its own table, so rows of one table cannot be used with the other.
        ''' </summary>
        Public Class RGKO__VGARTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Only column here flagged with IsPKey. Like the others it has an empty filter array.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ''' <summary>
            ''' The only Integer column here, created with 0; the Int32 IDX property of
            ''' RGKO__VGARTRow matches it.
            ''' </summary>
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

            ''' <summary>
            ''' Reached from Clone. Columns are added before InitClass, the same order as in every
            ''' table in this file.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RGKO__VGART")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Constructor for a table under a RGKO__RGKOTable parent; it uses the same name
            ''' literal as the protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As RGPOView.RGKO__RGKOTable)
                MyBase.New("RGKO__VGART", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Produces a new parentless RGKO__VGARTTable with new column fields and passes it
            ''' through InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RGPOView.RGKO__VGARTTable)
            End Function

            ''' <summary>
            ''' Same eight Add calls in the same order as RGKO__UZTable, so both tables list their
            ''' columns the same way.
            ''' </summary>
            Protected Overloads Sub AddColumns()
                MyClass.Columns.Add(Me.PKEYColumn)
                MyClass.Columns.Add(Me.REFPKEYColumn)
                MyClass.Columns.Add(Me.IDXColumn)
                MyClass.Columns.Add(Me.VALUEColumn)
                MyClass.Columns.Add(Me.VALUEFICColumn)
                MyClass.Columns.Add(Me.VALUEQMODEColumn)
                MyClass.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyClass.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Copies RowIdentifier into this class's PrimaryKeyColumn through MyClass, and returns
            ''' the same row it was given.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(MyClass.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Binds the new row to this table, then runs InitRow on it before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New RGPOView.RGKO__VGARTTable.RGKO__VGARTRow(Me))
            End Function

            ''' <summary>
            ''' Must stay in step with the class NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(RGPOView.RGKO__VGARTTable.RGKO__VGARTRow)
                End Get
            End Property

            ''' <summary>
            ''' Multi, like the other two tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Multi
                End Get
            End Property

            ''' <summary>
            ''' Typed row for RGKO__VGART. Every property casts _container to RGKO__VGARTTable
            ''' before calling Get or Set with that table's column field.
            ''' </summary>
            Public Class RGKO__VGARTRow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' Accepts only a RGKO__VGARTTable, which is the type the property casts expect.
                ''' </summary>
                Public Sub New(ByVal table As RGPOView.RGKO__VGARTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Filled from RowIdentifier by InitRow when the row is created through NewRow.
                ''' </summary>
                Public Property PKEY As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__VGARTTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__VGARTTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__VGARTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__VGARTTable).REFPKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Uses Int32, the same type as IDXColumn's Integer type argument.
                ''' </summary>
                Public Property IDX As System.Int32
                    Get
                        Return MyBase.Get(Of System.Int32)(DirectCast(_container, RGKO__VGARTTable).IDXColumn)
                    End Get
                    Set(ByVal Value As System.Int32)
                        MyBase.Set(Of System.Int32)(DirectCast(_container, RGKO__VGARTTable).IDXColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE-group accessor. It and the four after it delegate to the column fields of
                ''' the same name.
                ''' </summary>
                Public Property VALUE As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__VGARTTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__VGARTTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__VGARTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__VGARTTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__VGARTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__VGARTTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__VGARTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__VGARTTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Last property, backed by the last column AddColumns adds for this table.
                ''' </summary>
                Public Property VALUEDB As System.String
                    Get
                        Return MyBase.Get(Of System.String)(DirectCast(_container, RGKO__VGARTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        MyBase.Set(Of System.String)(DirectCast(_container, RGKO__VGARTTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class


        End Class
    End Class
End Namespace
