' Defines a typed model view over BIBLST07ST01 rows, each paired with a lookup row in a nested
' DOCID table. BIBLST07ST01Table and DOCIDTable declare the stored columns and typed row classes.
' The constructor that takes a parent table also builds the DOCID child table and a relation from
' PKEY to DOCID.REFPKEY. The view's CreateColumns flattens both tables into one set of named view
' columns, including DocValues, which pairs DOCID.VALUE1 with the three typed value columns.
' BIBLST07ST01RowView exposes those view columns as properties, while BIBLST07ST01Row reaches its
' DOCID row through DOCID_Row, which creates that row on first access.
Imports ObroFen.Data
Imports System.ComponentModel
Imports ObroFen
Imports PatConstants
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.ValueConverter
Imports ObroFen.ValueConverter.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Common.Tools
Imports ObroFen.Common.CommonFunctions
Namespace BaseTypes.PI.BIBL
    Public Partial Class BIBLST07ST01View
        Inherits ObroFen.Data.Specialized.ModelView
#Region "Column Declarations BIBLST07_BIBLST07ST01"
        ''' <summary>
        ''' View-level columns, filled by CreateColumns. Each wraps a column of either the
        ''' BIBLST07ST01 table or its DOCID child table, so they stay Nothing until the base class
        ''' runs CreateColumns.
        ''' </summary>
        Protected _BIBLST07ST01_DOCIDVALUEDBColumn As ModelColumn(Of String, String)
        Protected _BIBLST07ST01_DOCORDINALColumn As ModelColumn(Of Integer, Integer)
        Protected _BIBLST07ST01_DOCVALDATColumn As ModelColumn(Of Date, Date)
        Protected _BIBLST07ST01_DOCVALNUMColumn As ModelColumn(Of Decimal, Decimal)
        Protected _BIBLST07ST01_DOCVALSTRColumn As ModelColumn(Of String, String)
        Protected _DOCID_VALUEColumn As ModelColumn(Of String, String)
        Protected _DOCID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _DOCID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DOCID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DOCID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DOCID_VALUE1Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Typed Of Object because it can carry a date, a decimal or a string, depending on the
        ''' converter set up in CreateColumns.
        ''' </summary>
        Protected _DocValuesColumn As ModelColumn(Of Object, String)
#End Region

        ''' <summary>
        ''' Root view over a whole BIBLST07ST01Table; CreateView uses it when there is no parent
        ''' row. Every constructor passes the same view name, "BIBLST07_BIBLST07ST01".
        ''' </summary>
        Public Sub New(mt As BIBLST07ST01Table)
            MyBase.New("BIBLST07_BIBLST07ST01", mt)
        End Sub ' New

        ''' <summary>
        ''' The four parent-row constructors differ only in the declared type of the parent: a row
        ''' view or a raw row, of either BIBLST07 or BIBLST07ST01. CreateView picks one of them by
        ''' the runtime type of the parent.
        ''' </summary>
        Public Sub New(parentRow As BIBLST07View.BIBLST07RowView, relation As ModelRelation)
            MyBase.New("BIBLST07_BIBLST07ST01", parentRow, relation)
        End Sub ' New

        Public Sub New(parentRow As BIBLST07View.BIBLST07Table.BIBLST07Row, relation As ModelRelation)
            MyBase.New("BIBLST07_BIBLST07ST01", parentRow, relation)
        End Sub ' New

        Public Sub New(parentRow As BIBLST07ST01View.BIBLST07ST01RowView, relation As ModelRelation)
            MyBase.New("BIBLST07_BIBLST07ST01", parentRow, relation)
        End Sub ' New

        Public Sub New(parentRow As BIBLST07ST01View.BIBLST07ST01Table.BIBLST07ST01Row, relation As ModelRelation)
            MyBase.New("BIBLST07_BIBLST07ST01", parentRow, relation)
        End Sub ' New

        ''' <summary>
        ''' Builds the view columns from the two underlying tables registered in _tables under
        ''' "BIBLST07ST01" and "DOCID". The DirectCasts throw InvalidCastException if either entry
        ''' is of another type. The fourth constructor argument is the default value: 0 for the
        ''' ordinal and numeric columns, Date.MinValue for the date, Nothing for strings.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim docTable As DOCIDTable = DirectCast(_tables.Value("DOCID"), DOCIDTable)
            Dim mainTable As BIBLST07ST01Table = DirectCast(_tables.Value("BIBLST07ST01"), BIBLST07ST01Table)
            ' Both this column and DOCID_VALUEDB below wrap the same docTable.VALUEDBColumn, so
            ' they read the same stored value under two names and two display names.
            _BIBLST07ST01_DOCIDVALUEDBColumn = New ModelColumn(Of String, String)("BIBLST07ST01_DOCIDVALUEDB", docTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_BIBLST07ST01_DOCIDVALUEDBColumn)
            ' DOCORDINAL, DOCVALDAT, DOCVALNUM and DOCVALSTR come from the main table. The DOCID_
            ' columns come from the DOCID child row linked through the BIBLST07ST01_DOCID
            ' relation.
            _BIBLST07ST01_DOCORDINALColumn = New ModelColumn(Of Integer, Integer)("BIBLST07ST01_DOCORDINAL", mainTable.DOCORDINALColumn, Nothing, 0)
            Columns.Add(_BIBLST07ST01_DOCORDINALColumn)
            _BIBLST07ST01_DOCVALDATColumn = New ModelColumn(Of Date, Date)("BIBLST07ST01_DOCVALDAT", mainTable.DOCVALDATColumn, Nothing, Date.MinValue)
            Columns.Add(_BIBLST07ST01_DOCVALDATColumn)
            _BIBLST07ST01_DOCVALNUMColumn = New ModelColumn(Of Decimal, Decimal)("BIBLST07ST01_DOCVALNUM", mainTable.DOCVALNUMColumn, Nothing, 0D)
            Columns.Add(_BIBLST07ST01_DOCVALNUMColumn)
            _BIBLST07ST01_DOCVALSTRColumn = New ModelColumn(Of String, String)("BIBLST07ST01_DOCVALSTR", mainTable.DOCVALSTRColumn, Nothing, Nothing)
            Columns.Add(_BIBLST07ST01_DOCVALSTRColumn)
            _DOCID_VALUEColumn = New ModelColumn(Of String, String)("DOCID_VALUE", docTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_DOCID_VALUEColumn)
            _DOCID_VALUEDBColumn = New ModelColumn(Of String, String)("DOCID_VALUEDB", docTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_DOCID_VALUEDBColumn)
            _DOCID_VALUEFICColumn = New ModelColumn(Of String, String)("DOCID_VALUEFIC", docTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_DOCID_VALUEFICColumn)
            _DOCID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DOCID_VALUEINFOCONDPARAM", docTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_DOCID_VALUEINFOCONDPARAMColumn)
            _DOCID_VALUEQMODEColumn = New ModelColumn(Of String, String)("DOCID_VALUEQMODE", docTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_DOCID_VALUEQMODEColumn)
            _DOCID_VALUE1Column = New ModelColumn(Of String, String)("DOCID_VALUE1", docTable.VALUE1Column, Nothing, Nothing)
            Columns.Add(_DOCID_VALUE1Column)
            ' DocValues wraps DOCID.VALUE1 and runs a SelectCaseConverter over it. The converter
            ' is given the DOCVALSTR column first, then pairs keyed "D" (DOCVALDAT) and "N"
            ' (DOCVALNUM), so the string in VALUE1 chooses which value column is matched. Its
            ' columns are looked up by table and column name through Table.Column rather than
            ' through mainTable, so those names must stay in step with the column names in
            ' BIBLST07ST01Table.
            _DocValuesColumn = New ModelColumn(Of Object, String)("DocValues", docTable.VALUE1Column, New SelectCaseConverter(Of String)(Table.Column("BIBLST07ST01", "DOCVALSTR"), New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)(Table.Column("BIBLST07ST01", "DOCVALDAT"), "D"), New KeyValuePair(Of ModelColumn, String)(Table.Column("BIBLST07ST01", "DOCVALNUM"), "N")}), Nothing)
            Columns.Add(_DocValuesColumn)
        End Sub ' CreateColumns

        ''' <summary>
        ''' The read-only accessors below return the fields set in CreateColumns. They return
        ''' Nothing if called before the base class has run it.
        ''' </summary>
        Public ReadOnly Property BIBLST07ST01_DOCIDVALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _BIBLST07ST01_DOCIDVALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property BIBLST07ST01_DOCORDINALColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _BIBLST07ST01_DOCORDINALColumn
            End Get
        End Property

        Public ReadOnly Property BIBLST07ST01_DOCVALDATColumn() As ModelColumn(Of Date, Date)
            Get
                Return _BIBLST07ST01_DOCVALDATColumn
            End Get
        End Property

        Public ReadOnly Property BIBLST07ST01_DOCVALNUMColumn() As ModelColumn(Of Decimal, Decimal)
            Get
                Return _BIBLST07ST01_DOCVALNUMColumn
            End Get
        End Property

        Public ReadOnly Property BIBLST07ST01_DOCVALSTRColumn() As ModelColumn(Of String, String)
            Get
                Return _BIBLST07ST01_DOCVALSTRColumn
            End Get
        End Property

        Public ReadOnly Property DOCID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _DOCID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property DOCID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _DOCID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property DOCID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _DOCID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property DOCID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _DOCID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property DOCID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _DOCID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property DOCID_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _DOCID_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property DocValuesColumn() As ModelColumn(Of Object, String)
            Get
                Return _DocValuesColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a raw table row in this view's row type. innerRow must be a BIBLST07ST01Row,
        ''' otherwise the DirectCast throws.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New BIBLST07ST01RowView(Me, DirectCast(innerRow, BIBLST07ST01Table.BIBLST07ST01Row))
        End Function ' NewRow

        ''' <summary>
        ''' Must agree with the type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BIBLST07ST01RowView)
            End Get
        End Property


#Region "Class BIBLST07ST01 : ModelTable Implementation"
        ''' <summary>
        ''' Stores the BIBLST07ST01 rows and owns the DOCID child table. The ten public column
        ''' fields are assigned in both constructors and added to Columns in the fixed order of
        ''' AddColumns.
        ''' </summary>
        Public Class BIBLST07ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the primary key. InitRow seeds it with the row identifier, and DOCID rows
            ''' point back to it through REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly DOCVALSTRColumn As ModelColumn(Of String)
            Public ReadOnly DOCVALDATColumn As ModelColumn(Of Date)
            Public ReadOnly DOCVALNUMColumn As ModelColumn(Of Decimal)
            Public ReadOnly DOCORDINALColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' Used only by Clone. Unlike the parent-linked constructor, it creates no DOCID child
            ''' table and no BIBLST07ST01_DOCID relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BIBLST07ST01")
                ' Columns 
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                DOCVALSTRColumn = New ModelColumn(Of String)("DOCVALSTR", Nothing)
                DOCVALDATColumn = New ModelColumn(Of Date)("DOCVALDAT", Nothing)
                DOCVALNUMColumn = New ModelColumn(Of Decimal)("DOCVALNUM", Nothing)
                DOCORDINALColumn = New ModelColumn(Of Integer)("DOCORDINAL", 0)
                ' The fields must be assigned before AddColumns runs, because AddColumns adds them
                ' by reference; an unassigned field would be added as Nothing.
                AddColumns()
                InitClass()
            End Sub ' New

            ''' <summary>
            ''' Constructor for a table nested under a BIBLST07Table. The order of steps matters
            ''' here: columns first, then the child table, then the relation, then InitClass.
            ''' </summary>
            Public Sub New(parentTable As BIBLST07View.BIBLST07Table)
                MyBase.New("BIBLST07ST01", parentTable)
                ' Columns 
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                DOCVALSTRColumn = New ModelColumn(Of String)("DOCVALSTR", Nothing)
                DOCVALDATColumn = New ModelColumn(Of Date)("DOCVALDAT", Nothing)
                DOCVALNUMColumn = New ModelColumn(Of Decimal)("DOCVALNUM", Nothing)
                DOCORDINALColumn = New ModelColumn(Of Integer)("DOCORDINAL", 0)
                AddColumns()
                ' Must run before CreateRelation, because Me("DOCID", "REFPKEY") looks up the
                ' child table by name, and that table exists only after CreateChildTables.
                CreateChildTables()
                ' Links this table's PKEY to DOCID.REFPKEY under the name "BIBLST07ST01_DOCID".
                ' This is the same key pair that DOCID_Row searches by in the row class.
                CreateRelation("BIBLST07ST01_DOCID", Columns("PKEY"), Me("DOCID", "REFPKEY"), True)
                InitClass()
            End Sub ' New

            ''' <summary>
            ''' The copy starts from the parameterless constructor, so it has no child table or
            ''' relation from construction. Anything more the clone carries must come from
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BIBLST07ST01Table())
            End Function ' Clone

            ''' <summary>
            ''' Sets the column order of the table. Both constructors call it right after assigning
            ''' the fields.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(DOCVALSTRColumn)
                Columns.Add(DOCVALDATColumn)
                Columns.Add(DOCVALNUMColumn)
                Columns.Add(DOCORDINALColumn)
            End Sub

            ''' <summary>
            ''' The local variable is thrown away. The new DOCIDTable is reached later only by the
            ''' name "DOCID", in the relation set up in the constructor and in
            ''' GetSafeChildTableProperties, so building it against Me is what makes it reachable.
            ''' Overridable, so a subclass can build other child tables.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim dummy As DOCIDTable = New DOCIDTable(Me)
            End Sub

            ''' <summary>
            ''' Picks the view constructor from the runtime type of parentRow. Nothing gives a root
            ''' view over this table, and a parent of any other type falls through to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New BIBLST07ST01View(Me)
                ElseIf TypeOf parentRow Is BIBLST07View.BIBLST07RowView Then
                    Return New BIBLST07ST01View(DirectCast(parentRow, BIBLST07View.BIBLST07RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST07View.BIBLST07Table.BIBLST07Row Then
                    Return New BIBLST07ST01View(DirectCast(parentRow, BIBLST07View.BIBLST07Table.BIBLST07Row), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST07ST01View.BIBLST07ST01RowView Then
                    Return New BIBLST07ST01View(DirectCast(parentRow, BIBLST07ST01View.BIBLST07ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST07ST01View.BIBLST07ST01Table.BIBLST07ST01Row Then
                    Return New BIBLST07ST01View(DirectCast(parentRow, BIBLST07ST01View.BIBLST07ST01Table.BIBLST07ST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function ' CreateView

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column, so a new row's PKEY
            ''' equals its identifier until something overwrites it.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function ' InitRow

            ''' <summary>
            ''' Every new row goes through InitRow, so PKEY is set before the caller sees the row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BIBLST07ST01Row(Me))
            End Function ' NewRow

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BIBLST07ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as a data table, whereas DOCIDTable reports enumTableKind.Text.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Data
                End Get
            End Property

            ''' <summary>
            ''' Typed row of BIBLST07ST01Table. Each property reads or writes through the matching
            ''' column field of its container, and the DirectCast throws if the row belongs to a
            ''' table of another type.
            ''' </summary>
            Public Class BIBLST07ST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As BIBLST07ST01Table)
                    MyBase.New(table)
                End Sub ' New

                ''' <summary>
                ''' Primary key. DOCID_Row uses it to find or create the linked DOCID row, so
                ''' changing it detaches the row from its existing DOCID row.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST07ST01Table).PKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BIBLST07ST01Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER() As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST07ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BIBLST07ST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER() As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST07ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BIBLST07ST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST07ST01Table).REFPKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BIBLST07ST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST07ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BIBLST07ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, BIBLST07ST01Table).IDXColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BIBLST07ST01Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' DOCVALSTR, DOCVALDAT and DOCVALNUM hold one value in three typed forms. The
                ''' DocValues view column chooses among them by the DOCID row's VALUE1.
                ''' </summary>
                Public Property DOCVALSTR() As String
                    Get
                        Return [Get](DirectCast(_container, BIBLST07ST01Table).DOCVALSTRColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BIBLST07ST01Table).DOCVALSTRColumn, value)
                    End Set
                End Property

                Public Property DOCVALDAT() As Date
                    Get
                        Return [Get](DirectCast(_container, BIBLST07ST01Table).DOCVALDATColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BIBLST07ST01Table).DOCVALDATColumn, value)
                    End Set
                End Property

                Public Property DOCVALNUM() As Decimal
                    Get
                        Return [Get](DirectCast(_container, BIBLST07ST01Table).DOCVALNUMColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BIBLST07ST01Table).DOCVALNUMColumn, value)
                    End Set
                End Property

                Public Property DOCORDINAL() As Integer
                    Get
                        Return [Get](DirectCast(_container, BIBLST07ST01Table).DOCORDINALColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, BIBLST07ST01Table).DOCORDINALColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the DOCID child row whose REFPKEY equals this row's PKEY, and creates it
                ''' if none exists. This getter can therefore add a row to the DOCID table.
                ''' </summary>
                Public ReadOnly Property DOCID_Row() As DOCIDTable.DOCIDRow
                    Get
                        ' Looks up the child table by the name "DOCID", which is the name
                        ' CreateChildTables gave it.
                        Dim Table As DOCIDTable = DirectCast(GetSafeChildTableProperties("DOCID"), DOCIDTable)
                        ' Uses the table's index on REFPKEY and reads the rows keyed by this row's
                        ' PKEY. When PKEY is Nothing or matches nothing, the collection is empty
                        ' and the Else branch runs.
                        Dim IndexResult_DOCID As ModelRowCollection = Table.IndexContainer.GetIndex(New ModelColumn() {Table.REFPKEYColumn}).Rows(PKEY)
                        If IndexResult_DOCID.Count <> 0 Then
                            ' If several DOCID rows share this REFPKEY, only the first in the
                            ' index is returned; the rest are not touched.
                            Return DirectCast(IndexResult_DOCID(0), DOCIDTable.DOCIDRow)
                        Else
                            ' Adds a new child row through AddChildRow. Table.NewRow has already
                            ' set its PKEY to the row identifier, and the lambda then overwrites
                            ' it.
                            Return DirectCast(AddChildRow(Table, DirectCast(Table.NewRow(), DOCIDTable.DOCIDRow), Sub(r)
                                ' Format "N" gives 32 hex digits without hyphens, for example a
                                ' GUID printed as 32 characters with no separators.
                                r.PKEY = Guid.NewGuid.ToString("N")
                                ' Links the new row back to this row, so the next lookup by PKEY
                                ' finds it and no second row is created.
                                r.REFPKEY = PKEY
                            End Sub), DOCIDTable.DOCIDRow)
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' The document id of this row, stored in the DOCID row's VALUEDB. Reading it on a
                ''' row with no DOCID row creates one first and returns that row's VALUEDB, which is
                ''' Nothing.
                ''' </summary>
                Public Property DOCID() As String
                    Get
                        Return DOCID_Row.VALUEDB
                    End Get
                    Set
                        ' The With block calls DOCID_Row only once, so every write below goes to
                        ' the same DOCID row, even one created by this call.
                        With DOCID_Row
                            ' Writes only when the value really changes according to
                            ' Compare.String. For example, setting "B" over "A" sets VALUEDB and
                            ' VALUE to "B" and clears VALUE1 to VALUE7, while setting "A" over "A"
                            ' leaves all of them, VALUE1 included, as they were.
                            If Not Compare.String(.VALUEDB, value) Then
                                ' VALUE is set to the raw id too, so DOCID_DESC returns the id
                                ' itself until some other code writes a description into VALUE.
                                .VALUEDB = value
                                .VALUE = value
                                ' Clearing VALUE1 also resets the key that the DocValues view
                                ' column uses to choose its value column.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                                .VALUE4 = Nothing
                                .VALUE5 = Nothing
                                .VALUE6 = Nothing
                                .VALUE7 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Read-only description of the document id, taken from the DOCID row's VALUE. Like
                ''' DOCID, reading it creates the DOCID row if it is missing.
                ''' </summary>
                Public ReadOnly Property DOCID_DESC() As String
                    Get
                        Return DOCID_Row.VALUE
                    End Get
                End Property

            End Class ' Row

        End Class ' Table

#End Region


#Region "Class DOCID : ModelTable Implementation"
        ''' <summary>
        ''' Child table with one text row for each BIBLST07ST01 row, linked by REFPKEY. It creates
        ''' no child tables or relations of its own; the parent table's constructor creates the
        ''' relation to it.
        ''' </summary>
        Public Class DOCIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEDB holds the id as stored, and VALUE holds the text shown for it. The DOCID
            ''' setter in the parent row writes both and clears VALUE1 to VALUE7.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)
            Public ReadOnly VALUE3Column As ModelColumn(Of String)
            Public ReadOnly VALUE4Column As ModelColumn(Of String)
            Public ReadOnly VALUE5Column As ModelColumn(Of String)
            Public ReadOnly VALUE6Column As ModelColumn(Of String)
            Public ReadOnly VALUE7Column As ModelColumn(Of String)

            ''' <summary>
            ''' Used only by Clone, so the copy has no parent table from construction.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DOCID")
                ' Columns 
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
                VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
                VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
                VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
                VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
                AddColumns()
                InitClass()
            End Sub ' New

            ''' <summary>
            ''' Called from BIBLST07ST01Table.CreateChildTables. The parent passed here is the table
            ''' whose rows this table serves.
            ''' </summary>
            Public Sub New(parentTable As BIBLST07ST01Table)
                MyBase.New("DOCID", parentTable)
                ' Columns 
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
                VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
                VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
                VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
                VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
                AddColumns()
                InitClass()
            End Sub ' New

            ''' <summary>
            ''' The copy comes from the parameterless constructor, so any parent link must come from
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DOCIDTable())
            End Function ' Clone

            ''' <summary>
            ''' Sets the column order: the key columns first, then VALUE, VALUEFIC, VALUEQMODE,
            ''' VALUEINFOCONDPARAM, VALUEDB and VALUE1 to VALUE7.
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
                Columns.Add(VALUE2Column)
                Columns.Add(VALUE3Column)
                Columns.Add(VALUE4Column)
                Columns.Add(VALUE5Column)
                Columns.Add(VALUE6Column)
                Columns.Add(VALUE7Column)
            End Sub

            ''' <summary>
            ''' Seeds PKEY with the row identifier. DOCID_Row in the parent row replaces it with a
            ''' new GUID string when it creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function ' InitRow

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DOCIDRow(Me))
            End Function ' NewRow

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(DOCIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as a text table, unlike the data kind of BIBLST07ST01Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Text
                End Get
            End Property

            ''' <summary>
            ''' Typed row of DOCIDTable. Each property reads or writes the matching column of its
            ''' container and throws if that container is not a DOCIDTable.
            ''' </summary>
            Public Class DOCIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As DOCIDTable)
                    MyBase.New(table)
                End Sub ' New

                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, DOCIDTable).PKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, DOCIDTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the PKEY of the owning BIBLST07ST01 row. This is the key DOCID_Row
                ''' searches the index by.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, DOCIDTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, DOCIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, DOCIDTable).IDXColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, DOCIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, DOCIDTable).VALUEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, DOCIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, DOCIDTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, DOCIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, DOCIDTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, DOCIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, DOCIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, DOCIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Written together with VALUE by the parent row's DOCID setter.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, DOCIDTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, DOCIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Also read by the DocValues view column to choose a value column. The parent
                ''' row's DOCID setter sets it to Nothing when the id changes.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return [Get](DirectCast(_container, DOCIDTable).VALUE1Column)
                    End Get
                    Set
                        [Set](DirectCast(_container, DOCIDTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2() As String
                    Get
                        Return [Get](DirectCast(_container, DOCIDTable).VALUE2Column)
                    End Get
                    Set
                        [Set](DirectCast(_container, DOCIDTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3() As String
                    Get
                        Return [Get](DirectCast(_container, DOCIDTable).VALUE3Column)
                    End Get
                    Set
                        [Set](DirectCast(_container, DOCIDTable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4() As String
                    Get
                        Return [Get](DirectCast(_container, DOCIDTable).VALUE4Column)
                    End Get
                    Set
                        [Set](DirectCast(_container, DOCIDTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5() As String
                    Get
                        Return [Get](DirectCast(_container, DOCIDTable).VALUE5Column)
                    End Get
                    Set
                        [Set](DirectCast(_container, DOCIDTable).VALUE5Column, value)
                    End Set
                End Property

                Public Property VALUE6() As String
                    Get
                        Return [Get](DirectCast(_container, DOCIDTable).VALUE6Column)
                    End Get
                    Set
                        [Set](DirectCast(_container, DOCIDTable).VALUE6Column, value)
                    End Set
                End Property

                Public Property VALUE7() As String
                    Get
                        Return [Get](DirectCast(_container, DOCIDTable).VALUE7Column)
                    End Get
                    Set
                        [Set](DirectCast(_container, DOCIDTable).VALUE7Column, value)
                    End Set
                End Property

            End Class ' Row

        End Class ' Table

#End Region


#Region "Class BIBLST07ST01RowView : ModelRowView Implementation"
        Partial Public Class BIBLST07ST01RowView
            Inherits ModelRowView
            ''' <summary>
            ''' Each property of this row view reads or writes one view column from CreateColumns
            ''' through its container, which must be a BIBLST07ST01View. This one and DOCID_VALUEDB
            ''' share the same stored VALUEDB value.
            ''' </summary>
            <System.ComponentModel.DisplayName("DOCIDVALUEDB")>
            Public Property BIBLST07ST01_DOCIDVALUEDB As String
                Get
                    Return Me.[Get](DirectCast(_container, BIBLST07ST01View).BIBLST07ST01_DOCIDVALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, BIBLST07ST01View).BIBLST07ST01_DOCIDVALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Maps to DOCORDINAL in the main table; the view column's default is 0.
            ''' </summary>
            <System.ComponentModel.DisplayName("DOCORDINAL")>
            Public Property BIBLST07ST01_DOCORDINAL As Integer
                Get
                    Return Me.[Get](DirectCast(_container, BIBLST07ST01View).BIBLST07ST01_DOCORDINALColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](DirectCast(_container, BIBLST07ST01View).BIBLST07ST01_DOCORDINALColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The view column gives Date.MinValue as its default, so an empty date shows up as
            ''' that value, not as Nothing.
            ''' </summary>
            <System.ComponentModel.DisplayName("DOCVALDAT")>
            Public Property BIBLST07ST01_DOCVALDAT As Date
                Get
                    Return Me.[Get](DirectCast(_container, BIBLST07ST01View).BIBLST07ST01_DOCVALDATColumn)
                End Get
                Set(value As Date)
                    Me.[Set](DirectCast(_container, BIBLST07ST01View).BIBLST07ST01_DOCVALDATColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DOCVALNUM")>
            Public Property BIBLST07ST01_DOCVALNUM As Decimal
                Get
                    Return Me.[Get](DirectCast(_container, BIBLST07ST01View).BIBLST07ST01_DOCVALNUMColumn)
                End Get
                Set(value As Decimal)
                    Me.[Set](DirectCast(_container, BIBLST07ST01View).BIBLST07ST01_DOCVALNUMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DOCVALSTR")>
            Public Property BIBLST07ST01_DOCVALSTR As String
                Get
                    Return Me.[Get](DirectCast(_container, BIBLST07ST01View).BIBLST07ST01_DOCVALSTRColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, BIBLST07ST01View).BIBLST07ST01_DOCVALSTRColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "DOCID_DESC", the same name as the row property that returns VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("DOCID_DESC")>
            Public Property DOCID_VALUE As String
                Get
                    Return Me.[Get](DirectCast(_container, BIBLST07ST01View).DOCID_VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, BIBLST07ST01View).DOCID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "DOCID". This setter writes the view column directly and does not call the
            ''' row's DOCID setter, so that setter's step of copying into VALUE and clearing VALUE1
            ''' to VALUE7 is not part of this call.
            ''' </summary>
            <System.ComponentModel.DisplayName("DOCID")>
            Public Property DOCID_VALUEDB As String
                Get
                    Return Me.[Get](DirectCast(_container, BIBLST07ST01View).DOCID_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, BIBLST07ST01View).DOCID_VALUEDBColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DOCID_VALUEFIC")>
            Public Property DOCID_VALUEFIC As String
                Get
                    Return Me.[Get](DirectCast(_container, BIBLST07ST01View).DOCID_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, BIBLST07ST01View).DOCID_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DOCID_VALUEINFOCONDPARAM")>
            Public Property DOCID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](DirectCast(_container, BIBLST07ST01View).DOCID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, BIBLST07ST01View).DOCID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DOCID_VALUEQMODE")>
            Public Property DOCID_VALUEQMODE As String
                Get
                    Return Me.[Get](DirectCast(_container, BIBLST07ST01View).DOCID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, BIBLST07ST01View).DOCID_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Writing VALUE1 here changes the key that DocValues uses to choose between the date,
            ''' number and string columns.
            ''' </summary>
            <System.ComponentModel.DisplayName("DOCID_VALUE1")>
            Public Property DOCID_VALUE1 As String
                Get
                    Return Me.[Get](DirectCast(_container, BIBLST07ST01View).DOCID_VALUE1Column)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, BIBLST07ST01View).DOCID_VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes through the SelectCaseConverter set up in CreateColumns. The Object
            ''' value is whichever of the date, number or string columns that converter matches for
            ''' the current VALUE1.
            ''' </summary>
            <System.ComponentModel.DisplayName("DocValues")>
            Public Property DocValues As Object
                Get
                    Return Me.[Get](DirectCast(_container, BIBLST07ST01View).DocValuesColumn)
                End Get
                Set(value As Object)
                    Me.[Set](DirectCast(_container, BIBLST07ST01View).DocValuesColumn, value)
                End Set
            End Property

        End Class ' RowView

#End Region


    End Class ' View
End Namespace
