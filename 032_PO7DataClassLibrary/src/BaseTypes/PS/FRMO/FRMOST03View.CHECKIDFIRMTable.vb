' Defines two typed tables nested in the FRMOST03View model view, each a ModelTable with the same
' column names: a string PKEY, a string REFPKEY, an Integer IDX and twenty-eight string value
' columns. For CHECKIDFIRMTable, AddColumns registers the column objects in a fixed order and tags
' VALUE1 through VALUE23 with a "ColFunction" entry. NewRow builds a typed row and sends it
' through InitRow, which fills the key from the row identifier. The nested row class then reads
' and writes each cell through the owning table's column fields. For CHECKIDSPECIALISMTable, the
' constructor creates all column fields and then calls AddColumns and InitClass, in that order.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.FRMO
Partial Public Class FRMOST03View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Tables"
#Region "CHECKIDFIRM table"
    Partial Public Class CHECKIDFIRMTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Appends the columns in a fixed order: PKEY, REFPKEY, IDX, the five named VALUE columns,
        ''' then VALUE1 through VALUE23. Every column field must already be assigned when this runs,
        ''' because a field still holding Nothing would be handed to Columns.Add as is. Only the
        ''' numbered value columns receive a tag; the first eight columns stay untagged.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
            MyBase.Columns.Add(VALUE1Column)
            ' Each numbered column is tagged right after it is added, with a string stored under
            ' the "ColFunction" key of its ExtendedProperties. The twenty-three tag strings are
            ' all different, so a search for one tag among VALUE1 to VALUE23 matches a single
            ' column; VALUE1 carries "NULLALLOWED".
            VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
            MyBase.Columns.Add(VALUE2Column)
            ' A tag is a plain string, so comparisons against it depend on exact spelling and
            ' case. Renaming one here changes what any code comparing against that string will
            ' see.
            VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"
            MyBase.Columns.Add(VALUE3Column)
            VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"
            MyBase.Columns.Add(VALUE4Column)
            VALUE4Column.ExtendedProperties("ColFunction") = "SQMODE"
            MyBase.Columns.Add(VALUE5Column)
            VALUE5Column.ExtendedProperties("ColFunction") = "LKEY"
            MyBase.Columns.Add(VALUE6Column)
            VALUE6Column.ExtendedProperties("ColFunction") = "VFCNTX"
            MyBase.Columns.Add(VALUE7Column)
            VALUE7Column.ExtendedProperties("ColFunction") = "VFMODE"
            MyBase.Columns.Add(VALUE8Column)
            VALUE8Column.ExtendedProperties("ColFunction") = "WITHDATE"
            MyBase.Columns.Add(VALUE9Column)
            VALUE9Column.ExtendedProperties("ColFunction") = "WITHREFERENCE"
            MyBase.Columns.Add(VALUE10Column)
            VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
            ' The tag is set on the column object, not on a position. Moving an Add line together
            ' with its tag line therefore changes the column's place in the collection but keeps
            ' the tag on the same column.
            MyBase.Columns.Add(VALUE11Column)
            VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
            MyBase.Columns.Add(VALUE12Column)
            VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
            MyBase.Columns.Add(VALUE13Column)
            VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
            MyBase.Columns.Add(VALUE14Column)
            VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"
            MyBase.Columns.Add(VALUE15Column)
            VALUE15Column.ExtendedProperties("ColFunction") = "UNITMAX"
            MyBase.Columns.Add(VALUE16Column)
            VALUE16Column.ExtendedProperties("ColFunction") = "USEUNITMIN"
            MyBase.Columns.Add(VALUE17Column)
            VALUE17Column.ExtendedProperties("ColFunction") = "USEUNITMAX"
            MyBase.Columns.Add(VALUE18Column)
            VALUE18Column.ExtendedProperties("ColFunction") = "CURRENCYID"
            MyBase.Columns.Add(VALUE19Column)
            VALUE19Column.ExtendedProperties("ColFunction") = "ISATTRIBUTE"
            MyBase.Columns.Add(VALUE20Column)
            VALUE20Column.ExtendedProperties("ColFunction") = "COLORGRADIENT"
            MyBase.Columns.Add(VALUE21Column)
            VALUE21Column.ExtendedProperties("ColFunction") = "UNITIDVALUE"
            MyBase.Columns.Add(VALUE22Column)
            VALUE22Column.ExtendedProperties("ColFunction") = "WITHCOLORSCALE"
            ' VALUE23 is added last and ends the collection, so a new column appended after it
            ' leaves every existing position unchanged.
            MyBase.Columns.Add(VALUE23Column)
            VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"
        End Sub

        ''' <summary>
        ''' Writes the row's own RowIdentifier into the primary key cell and returns the same
        ''' ModelRow instance it received, so a row has a key before any caller sets values. The
        ''' write goes through the general Item indexer, not a typed property, so it works on any
        ''' ModelRow passed in.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result

        End Function

        ''' <summary>
        ''' Creates a row bound to this table and passes it through InitRow before returning it, so
        ''' every row produced here already has its key filled. The declared return type is
        ''' ModelRowBase, but the object is always a CHECKIDFIRMRow, which matches RowType.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase

            Return InitRow(New CHECKIDFIRMRow(Me))

        End Function

        ''' <summary>
        ''' Reports the row class that NewRow instantiates. If the row class is replaced, this and
        ''' NewRow must change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get

                Return GetType(CHECKIDFIRMRow)

            End Get
        End Property

        ''' <summary>
        ''' Returns a fixed kind that does not depend on any row or column state.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get

                Return enumTableKind.loaded

            End Get
        End Property

        ''' <summary>
        ''' Typed row for CHECKIDFIRMTable. It declares no fields of its own; every property goes
        ''' through the base Get and Set, using a column field of the owning table.
        ''' </summary>
        Public Class CHECKIDFIRMRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Only a CHECKIDFIRMTable is accepted here. Each property below casts _container to
            ''' CHECKIDFIRMTable with CType, which throws InvalidCastException if _container holds
            ''' another table type.
            ''' </summary>
            Public Sub New(table As CHECKIDFIRMTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Looks up the column field on the owning table on every access, so the CType cast
            ''' runs on each get and each set.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Only callers set this value; neither InitRow nor NewRow touches the REFPKEY cell.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The only non-string property; values pass in and out as Integer through the table's
            ''' IDXColumn.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Like VALUE, this and the next three properties address untagged string columns, so
            ''' no "ColFunction" entry is attached to their columns.
            ''' </summary>
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Maps to the column that AddColumns tags "NULLALLOWED". The tag lives on the column,
            ''' and this property reads and writes the cell the same way regardless of it.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE1Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE2Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE2Column, value)
                End Set
            End Property

            Public Property VALUE3 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE3Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE3Column, value)
                End Set
            End Property

            Public Property VALUE4 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE4Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE4Column, value)
                End Set
            End Property

            Public Property VALUE5 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE5Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE5Column, value)
                End Set
            End Property

            Public Property VALUE6 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE6Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE6Column, value)
                End Set
            End Property

            Public Property VALUE7 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE7Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE7Column, value)
                End Set
            End Property

            Public Property VALUE8 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE8Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE8Column, value)
                End Set
            End Property

            Public Property VALUE9 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE9Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE9Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Maps to the column tagged "PROTECT". The setter goes straight to Set, with no check
            ''' tied to that tag anywhere in this class.
            ''' </summary>
            Public Property VALUE10 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE10Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE10Column, value)
                End Set
            End Property

            Public Property VALUE11 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE11Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE11Column, value)
                End Set
            End Property

            Public Property VALUE12 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE12Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE12Column, value)
                End Set
            End Property

            Public Property VALUE13 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE13Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE13Column, value)
                End Set
            End Property

            Public Property VALUE14 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE14Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE14Column, value)
                End Set
            End Property

            Public Property VALUE15 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE15Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE15Column, value)
                End Set
            End Property

            Public Property VALUE16 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE16Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE16Column, value)
                End Set
            End Property

            Public Property VALUE17 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE17Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE17Column, value)
                End Set
            End Property

            Public Property VALUE18 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE18Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE18Column, value)
                End Set
            End Property

            Public Property VALUE19 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE19Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE19Column, value)
                End Set
            End Property

            Public Property VALUE20 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE20Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE20Column, value)
                End Set
            End Property

            Public Property VALUE21 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE21Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE21Column, value)
                End Set
            End Property

            Public Property VALUE22 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE22Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE22Column, value)
                End Set
            End Property

            ''' <summary>
            ''' The last property, matching the last column added, which is tagged "ONLYONCE". A new
            ''' column would need its own property following the same Get and Set pattern with a
            ''' cast to CHECKIDFIRMTable.
            ''' </summary>
            Public Property VALUE23 As String
                Get
                    Return Me.Get(CType(_container, CHECKIDFIRMTable).VALUE23Column)
                End Get
                Set(value As String)
                    Me.[Set](CType(_container, CHECKIDFIRMTable).VALUE23Column, value)
                End Set
            End Property

        End Class

    End Class

#End Region

#Region "CHECKIDSPECIALISM table"
    Partial Public Class CHECKIDSPECIALISMTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Column fields of the second table. Being Public ReadOnly, they can be assigned only in
        ''' this class's constructor, and callers read them directly to address cells.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' The type argument of each field fixes the cell type its column carries: String for every
        ''' column except IDX.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)
        Public ReadOnly VALUE3Column As ModelColumn(Of String)
        Public ReadOnly VALUE4Column As ModelColumn(Of String)
        Public ReadOnly VALUE5Column As ModelColumn(Of String)
        Public ReadOnly VALUE6Column As ModelColumn(Of String)
        Public ReadOnly VALUE7Column As ModelColumn(Of String)
        Public ReadOnly VALUE8Column As ModelColumn(Of String)
        Public ReadOnly VALUE9Column As ModelColumn(Of String)
        Public ReadOnly VALUE10Column As ModelColumn(Of String)
        Public ReadOnly VALUE11Column As ModelColumn(Of String)
        Public ReadOnly VALUE12Column As ModelColumn(Of String)
        Public ReadOnly VALUE13Column As ModelColumn(Of String)
        Public ReadOnly VALUE14Column As ModelColumn(Of String)
        Public ReadOnly VALUE15Column As ModelColumn(Of String)
        Public ReadOnly VALUE16Column As ModelColumn(Of String)
        Public ReadOnly VALUE17Column As ModelColumn(Of String)
        Public ReadOnly VALUE18Column As ModelColumn(Of String)
        Public ReadOnly VALUE19Column As ModelColumn(Of String)
        Public ReadOnly VALUE20Column As ModelColumn(Of String)
        Public ReadOnly VALUE21Column As ModelColumn(Of String)
        Public ReadOnly VALUE22Column As ModelColumn(Of String)
        Public ReadOnly VALUE23Column As ModelColumn(Of String)

        ''' <summary>
        ''' Protected, so instances are created only from within this class or a derived class; the
        ''' base receives the table name "CHECKIDSPECIALISM". Because the fields are ReadOnly, this
        ''' constructor is the only place they can be created.
        ''' </summary>
        Protected Sub New()
            MyBase.New("CHECKIDSPECIALISM")

            ' Only PKEY is flagged IsPKey, so it is the single key column among the thirty-one
            ' created here.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            ' IDX is the one Integer column and gets 0 as its second argument, where every string
            ' column gets Nothing.
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' Each name string matches its field name, VALUE1 to VALUE23 in order, so the column
            ' names follow the same numbering as the fields and the row properties.
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
            VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
            VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
            VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
            VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
            VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing)
            VALUE9Column = New ModelColumn(Of String)("VALUE9", Nothing)
            VALUE10Column = New ModelColumn(Of String)("VALUE10", Nothing)
            VALUE11Column = New ModelColumn(Of String)("VALUE11", Nothing)
            VALUE12Column = New ModelColumn(Of String)("VALUE12", Nothing)
            VALUE13Column = New ModelColumn(Of String)("VALUE13", Nothing)
            VALUE14Column = New ModelColumn(Of String)("VALUE14", Nothing)
            VALUE15Column = New ModelColumn(Of String)("VALUE15", Nothing)
            VALUE16Column = New ModelColumn(Of String)("VALUE16", Nothing)
            VALUE17Column = New ModelColumn(Of String)("VALUE17", Nothing)
            VALUE18Column = New ModelColumn(Of String)("VALUE18", Nothing)
            VALUE19Column = New ModelColumn(Of String)("VALUE19", Nothing)
            VALUE20Column = New ModelColumn(Of String)("VALUE20", Nothing)
            VALUE21Column = New ModelColumn(Of String)("VALUE21", Nothing)
            VALUE22Column = New ModelColumn(Of String)("VALUE22", Nothing)
            VALUE23Column = New ModelColumn(Of String)("VALUE23", Nothing)

            ' Runs only after all thirty-one column fields are assigned, so it sees a complete set
            ' of column objects.
            AddColumns()

            ' InitClass comes last, after the column set is complete and registered.
            InitClass()
        End Sub

    End Class

#End Region

#End Region

End Class
End Namespace
