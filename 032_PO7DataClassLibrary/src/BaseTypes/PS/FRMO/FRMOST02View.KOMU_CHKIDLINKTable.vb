' Defines the typed table and row for KOMU_CHKIDLINK inside FRMOST02View, plus one typed Int32
' property on the view's row view. Each table instance first builds 31 column objects, then
' registers them in a fixed order through AddColumns, then calls InitClass. NewRow creates a
' KOMU_CHKIDLINKRow and passes it to InitRow, which stamps the row's primary key. The row keeps no
' fields of its own: each property casts its container back to KOMU_CHKIDLINKTable and reads or
' writes through the matching column field, so the table's column fields and the row's properties
' must stay in step. Clone builds its copy from the parameterless constructor, which creates the
' same columns but passes no parent table.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.PS.FRMO

    Partial Public Class FRMOST02View
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class KOMU_CHKIDLINKTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Parameterless constructor, reachable only from this class and types derived from it;
            ''' Clone uses it to get a fresh instance. It builds exactly the same columns as the
            ''' public constructor but passes only the table name to the base, so any column change
            ''' must be made in both constructors and in AddColumns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("KOMU_CHKIDLINK")
                ' Each column is created from a name, a default value and an empty filter array.
                ' PKEY is the only column created with IsPKey set to True.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                ' IDX is the only Integer column and the only one whose default is not Nothing;
                ' its default is 0. The row's IDX property reads and writes it with the Integer
                ' type argument to match.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                ' VALUE through VALUEDB and VALUE1 through VALUE23 all have the same shape:
                ' String, a Nothing default and no filters. They differ only by name here and, for
                ' the numbered columns, by the tag that AddColumns attaches.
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
                VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing, New ModelColumnFilter() {})
                VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing, New ModelColumnFilter() {})
                VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing, New ModelColumnFilter() {})
                VALUE9Column = New ModelColumn(Of String)("VALUE9", Nothing, New ModelColumnFilter() {})
                VALUE10Column = New ModelColumn(Of String)("VALUE10", Nothing, New ModelColumnFilter() {})
                VALUE11Column = New ModelColumn(Of String)("VALUE11", Nothing, New ModelColumnFilter() {})
                VALUE12Column = New ModelColumn(Of String)("VALUE12", Nothing, New ModelColumnFilter() {})
                VALUE13Column = New ModelColumn(Of String)("VALUE13", Nothing, New ModelColumnFilter() {})
                VALUE14Column = New ModelColumn(Of String)("VALUE14", Nothing, New ModelColumnFilter() {})
                VALUE15Column = New ModelColumn(Of String)("VALUE15", Nothing, New ModelColumnFilter() {})
                VALUE16Column = New ModelColumn(Of String)("VALUE16", Nothing, New ModelColumnFilter() {})
                VALUE17Column = New ModelColumn(Of String)("VALUE17", Nothing, New ModelColumnFilter() {})
                VALUE18Column = New ModelColumn(Of String)("VALUE18", Nothing, New ModelColumnFilter() {})
                VALUE19Column = New ModelColumn(Of String)("VALUE19", Nothing, New ModelColumnFilter() {})
                VALUE20Column = New ModelColumn(Of String)("VALUE20", Nothing, New ModelColumnFilter() {})
                VALUE21Column = New ModelColumn(Of String)("VALUE21", Nothing, New ModelColumnFilter() {})
                VALUE22Column = New ModelColumn(Of String)("VALUE22", Nothing, New ModelColumnFilter() {})
                VALUE23Column = New ModelColumn(Of String)("VALUE23", Nothing, New ModelColumnFilter() {})
                ' AddColumns runs only after every field above has been assigned, because it
                ' passes those fields to Columns.Add; calling it earlier would hand Nothing to the
                ' collection. InitClass follows once the column set is complete.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor for a table owned by an FRMOST02Table. The parent is passed to
            ''' the base together with the table name "KOMU_CHKIDLINK", the same name the
            ''' parameterless constructor uses.
            ''' </summary>
            Public Sub New(ByVal parentTable As FRMOST02Table)
                MyBase.New("KOMU_CHKIDLINK", parentTable)
                ' PKEY is flagged IsPKey here as well; if the flag were dropped in only one
                ' constructor, cloned tables and parented tables would disagree on their key
                ' column.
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
                VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing, New ModelColumnFilter() {})
                VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing, New ModelColumnFilter() {})
                VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing, New ModelColumnFilter() {})
                VALUE9Column = New ModelColumn(Of String)("VALUE9", Nothing, New ModelColumnFilter() {})
                VALUE10Column = New ModelColumn(Of String)("VALUE10", Nothing, New ModelColumnFilter() {})
                VALUE11Column = New ModelColumn(Of String)("VALUE11", Nothing, New ModelColumnFilter() {})
                VALUE12Column = New ModelColumn(Of String)("VALUE12", Nothing, New ModelColumnFilter() {})
                VALUE13Column = New ModelColumn(Of String)("VALUE13", Nothing, New ModelColumnFilter() {})
                VALUE14Column = New ModelColumn(Of String)("VALUE14", Nothing, New ModelColumnFilter() {})
                VALUE15Column = New ModelColumn(Of String)("VALUE15", Nothing, New ModelColumnFilter() {})
                VALUE16Column = New ModelColumn(Of String)("VALUE16", Nothing, New ModelColumnFilter() {})
                VALUE17Column = New ModelColumn(Of String)("VALUE17", Nothing, New ModelColumnFilter() {})
                VALUE18Column = New ModelColumn(Of String)("VALUE18", Nothing, New ModelColumnFilter() {})
                VALUE19Column = New ModelColumn(Of String)("VALUE19", Nothing, New ModelColumnFilter() {})
                VALUE20Column = New ModelColumn(Of String)("VALUE20", Nothing, New ModelColumnFilter() {})
                VALUE21Column = New ModelColumn(Of String)("VALUE21", Nothing, New ModelColumnFilter() {})
                VALUE22Column = New ModelColumn(Of String)("VALUE22", Nothing, New ModelColumnFilter() {})
                VALUE23Column = New ModelColumn(Of String)("VALUE23", Nothing, New ModelColumnFilter() {})
                ' The order matches the parameterless constructor: assign the fields, then call
                ' AddColumns, then call InitClass.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns InitClone's result for a new instance built by the parameterless
            ''' constructor, so the copy starts with the full column set but without the parent
            ''' table given to the public constructor. The result is typed as the base ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New KOMU_CHKIDLINKTable)
            End Function

            ''' <summary>
            ''' Registers the columns in a fixed order, 31 in all: first the eight unnumbered
            ''' columns, PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and
            ''' VALUEDB, then VALUE1 through VALUE23. Right after each numbered column is added, a
            ''' distinct string is stored under the extended-property key "ColFunction". No code in
            ''' this file reads that tag back.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
                ' Worked position: counting PKEY as the first column, VALUE1 is the ninth added
                ' and VALUE23 the thirty-first. Inserting a column earlier in this list shifts the
                ' position of every column after it.
                Me.Columns.Add(VALUE1Column)
                ' The eight unnumbered columns get no ColFunction entry; only VALUE1 through
                ' VALUE23 carry one. Apart from their names, this tag is the only setting that
                ' differs among the numbered columns.
                VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
                Me.Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"
                Me.Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"
                Me.Columns.Add(VALUE4Column)
                VALUE4Column.ExtendedProperties("ColFunction") = "SQMODE"
                Me.Columns.Add(VALUE5Column)
                VALUE5Column.ExtendedProperties("ColFunction") = "LKEY"
                Me.Columns.Add(VALUE6Column)
                VALUE6Column.ExtendedProperties("ColFunction") = "VFCNTX"
                Me.Columns.Add(VALUE7Column)
                VALUE7Column.ExtendedProperties("ColFunction") = "VFMODE"
                Me.Columns.Add(VALUE8Column)
                VALUE8Column.ExtendedProperties("ColFunction") = "WITHDATE"
                Me.Columns.Add(VALUE9Column)
                VALUE9Column.ExtendedProperties("ColFunction") = "WITHREFERENCE"
                Me.Columns.Add(VALUE10Column)
                VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
                Me.Columns.Add(VALUE11Column)
                VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
                Me.Columns.Add(VALUE12Column)
                VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
                Me.Columns.Add(VALUE13Column)
                VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
                Me.Columns.Add(VALUE14Column)
                VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"
                Me.Columns.Add(VALUE15Column)
                VALUE15Column.ExtendedProperties("ColFunction") = "UNITMAX"
                Me.Columns.Add(VALUE16Column)
                VALUE16Column.ExtendedProperties("ColFunction") = "USEUNITMIN"
                Me.Columns.Add(VALUE17Column)
                VALUE17Column.ExtendedProperties("ColFunction") = "USEUNITMAX"
                Me.Columns.Add(VALUE18Column)
                VALUE18Column.ExtendedProperties("ColFunction") = "CURRENCYID"
                Me.Columns.Add(VALUE19Column)
                VALUE19Column.ExtendedProperties("ColFunction") = "ISATTRIBUTE"
                Me.Columns.Add(VALUE20Column)
                VALUE20Column.ExtendedProperties("ColFunction") = "COLORGRADIENT"
                Me.Columns.Add(VALUE21Column)
                VALUE21Column.ExtendedProperties("ColFunction") = "UNITIDVALUE"
                Me.Columns.Add(VALUE22Column)
                VALUE22Column.ExtendedProperties("ColFunction") = "WITHCOLORSCALE"
                Me.Columns.Add(VALUE23Column)
                ' VALUE23 is the last column and the last tag. Adding another numbered column
                ' takes a field, a line in each constructor, an Add and tag here, and a matching
                ' row property.
                VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"
            End Sub

            ''' <summary>
            ''' Gives each new row its key by storing the row's RowIdentifier in the table's
            ''' PrimaryKeyColumn. PKEY is the only column flagged IsPKey, so a row from NewRow
            ''' starts with that identifier instead of PKEY's Nothing default. The same row object
            ''' is returned, so NewRow can return this call's result directly.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates the typed row bound to this table and runs it through InitRow before
            ''' returning it. Constructing a KOMU_CHKIDLINKRow directly skips InitRow's key
            ''' assignment.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New KOMU_CHKIDLINKRow(Me))
            End Function

            ''' <summary>
            ''' Reports the same concrete row type that NewRow creates; if one changes, the other
            ''' must change with it.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(KOMU_CHKIDLINKRow)
                End Get
            End Property
            ''' <summary>
            ''' Identifies this table by the KOMU_CHKIDLINK member of enumTableKind, matching the
            ''' table name passed to both base constructors.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.KOMU_CHKIDLINK
                End Get
            End Property

            ''' <summary>
            ''' Typed row for this table. Each property casts _container to KOMU_CHKIDLINKTable and
            ''' calls the generic Get or Set with the matching column field. The type argument of
            ''' each call matches the type the column was created with: Integer for IDX, String for
            ''' all others.
            ''' </summary>
            Public Class KOMU_CHKIDLINKRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Accepts only this table type and passes it to the base constructor. The casts in
                ''' the properties below expect the container to be a KOMU_CHKIDLINKTable; CType
                ''' throws InvalidCastException if it is any other type.
                ''' </summary>
                Public Sub New(ByVal table As KOMU_CHKIDLINKTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the column built with IsPKey set to True. Setting it here replaces the
                ''' RowIdentifier value that InitRow stored when the row came from NewRow.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only non-string property; it uses Get(Of Integer) and Set(Of Integer) to
                ''' match the Integer column, whose default is 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, KOMU_CHKIDLINKTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        ' Because the type argument must match the column's type, changing IDX to
                        ' another numeric type requires changing the column construction in both
                        ' constructors as well as this getter and setter.
                        Me.Set(Of Integer)(CType(_container, KOMU_CHKIDLINKTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE through VALUEDB are plain string accessors with no tag on their columns;
                ''' each getter and setter pair names the same column field, so a copy-paste
                ''' mismatch between them would read one column and write another.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 through VALUE23 are plain string accessors with identical bodies. On the
                ''' table side, each column is set apart only by the ColFunction tag AddColumns
                ''' stored; for VALUE1 that tag is NULLALLOWED.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE5Column, value)
                    End Set
                End Property

                Public Property VALUE6 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE6Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE6Column, value)
                    End Set
                End Property

                Public Property VALUE7 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE7Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE7Column, value)
                    End Set
                End Property

                Public Property VALUE8 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE8Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE8Column, value)
                    End Set
                End Property

                Public Property VALUE9 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE9Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE9Column, value)
                    End Set
                End Property

                Public Property VALUE10 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE10Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE10Column, value)
                    End Set
                End Property

                Public Property VALUE11 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE11Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE11Column, value)
                    End Set
                End Property

                Public Property VALUE12 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE12Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE12Column, value)
                    End Set
                End Property

                Public Property VALUE13 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE13Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE13Column, value)
                    End Set
                End Property

                Public Property VALUE14 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE14Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE14Column, value)
                    End Set
                End Property

                Public Property VALUE15 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE15Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE15Column, value)
                    End Set
                End Property

                Public Property VALUE16 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE16Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE16Column, value)
                    End Set
                End Property

                Public Property VALUE17 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE17Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE17Column, value)
                    End Set
                End Property

                Public Property VALUE18 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE18Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE18Column, value)
                    End Set
                End Property

                Public Property VALUE19 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE19Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE19Column, value)
                    End Set
                End Property

                Public Property VALUE20 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE20Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE20Column, value)
                    End Set
                End Property

                Public Property VALUE21 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE21Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE21Column, value)
                    End Set
                End Property

                Public Property VALUE22 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE22Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE22Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last row accessor; its column carries the ONLYONCE tag. Like the others, it
                ''' reaches its column through the container cast, so the row must belong to a
                ''' KOMU_CHKIDLINKTable.
                ''' </summary>
                Public Property VALUE23 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE23Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, KOMU_CHKIDLINKTable).VALUE23Column, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class FRMOST02RowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName gives this property the name AKTE_SHOWLASTPROCESSSTATECOUNT, without the
            ''' FRMOST02_ prefix, wherever it is shown through System.ComponentModel descriptors,
            ''' such as in a property grid.
            ''' </summary>
            <System.ComponentModel.DisplayName("AKTE_SHOWLASTPROCESSSTATECOUNT")>
            Public Property FRMOST02_AKTE_SHOWLASTPROCESSSTATECOUNT As Int32
                Get
                    ' Uses two casts: the container is cast to FRMOST02View to reach its column
                    ' field, and that field is cast to ModelColumn(Of Int32) so the generic Get
                    ' knows the value type. Either cast throws InvalidCastException if the object
                    ' is of another type.
                    Return Me.Get(Of Int32)(CType(CType(_container, FRMOST02View).FRMOST02_AKTE_SHOWLASTPROCESSSTATECOUNTColumn, ModelColumn(Of Int32)))
                End Get
                Set(value As Int32)
                    ' Writes through the same two casts as the getter, so the getter and the
                    ' setter address the same column.
                    Me.Set(Of Int32)(CType(CType(_container, FRMOST02View).FRMOST02_AKTE_SHOWLASTPROCESSSTATECOUNTColumn, ModelColumn(Of Int32)), value)
                End Set
            End Property

        End Class
    End Class

End Namespace
