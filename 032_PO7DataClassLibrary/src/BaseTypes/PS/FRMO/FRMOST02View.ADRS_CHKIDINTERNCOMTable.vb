' Gives each FRMOST02 row lazily created one-to-one child rows in the ADRS_GROUPRELA and
' KOMU_CHKIDLINK tables, found through an index on the child's REFPKEY column that holds the
' parent's PKEY. String properties read and write those child rows: the stored value goes to both
' VALUEDB and VALUE, and any change clears the numbered VALUEn fields. The ADRS_CHKIDINTERNCOM
' table declares its key, link, index and value columns, registers them in a fixed order with a
' per-column ColFunction tag, and builds rows whose primary key starts as the row identifier.
' Reading any of the child-row properties can add a row, so even a read-only pass can change the
' child tables.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Serialization
Imports ObroFen.WebService


Namespace BaseTypes.PS.FRMO

Partial Public Class FRMOST02View
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class FRMOST02Table
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class FRMOST02Row
            Inherits ObroFen.Data.ModelRow


            '''''ADRS_GROUPRELA
            Public ReadOnly Property ADRS_GROUPRELA_Row As ADRS_GROUPRELATable.ADRS_GROUPRELARow
                Get
                    ' Resolves the child table that belongs to this row's data set; the rest of
                    ' the getter depends on it exposing an index over REFPKEYColumn.
                    Dim resultTable = GetSafeChildTableProperties(Of ADRS_GROUPRELATable)()
                    Dim result As ADRS_GROUPRELATable.ADRS_GROUPRELARow
                    ' Every child row whose REFPKEY equals this row's PKEY; the relation is
                    ' treated as one-to-one.
                    Dim fi As ModelRowCollection = resultTable.IndexContainer.GetIndex(resultTable.REFPKEYColumn).Rows(Me.PKEY)
                    ' When several child rows share the same REFPKEY, only the first in the index
                    ' collection is used and the others are ignored.
                    If fi.Count <> 0 Then
                        result = CType(fi(0), ADRS_GROUPRELATable.ADRS_GROUPRELARow)
                    Else
                        ' No linked child row exists yet, so one is created on demand. As a
                        ' result, even a plain read of ADRS_GROUPRELA or ADRS_GROUPRELA_DESC adds
                        ' a row to the child table.
                        result = CType(resultTable.NewRow, ADRS_GROUPRELATable.ADRS_GROUPRELARow)
                        ' The "N" format writes the GUID as 32 hex digits with no hyphens or
                        ' braces. The 36-character hyphenated form becomes 32 characters, and this
                        ' replaces whatever key NewRow seeded.
                        result.PKEY = Guid.NewGuid.ToString("N")
                        ' Links the new row back to this parent; the same index lookup finds it on
                        ' later calls, so a second read returns this row instead of creating
                        ' another one.
                        result.REFPKEY = Me.PKEY
                        ' The row has to be added to the table, or the next call would not find it
                        ' through the index and would create a duplicate.
                        resultTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Exposes the stored database value of the linked child row; because the getter goes
            ''' through ADRS_GROUPRELA_Row, the child row is created if it is missing.
            ''' </summary>
            Public Property ADRS_GROUPRELA As String
                Get
                    Return Me.ADRS_GROUPRELA_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.ADRS_GROUPRELA_Row
                        ' Writes only when the comparer reports a difference, so assigning the
                        ' current value again leaves VALUE1 through VALUE8 as they are.
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' VALUE is set to the raw input, so ADRS_GROUPRELA_DESC returns the
                            ' same string as VALUEDB until other code fills VALUE with something
                            ' else.
                            .VALUE = value
                            ' Clears the auxiliary fields, because they belonged to the previous
                            ' value. Example: VALUEDB "A" set to "B" gives VALUEDB = VALUE = "B"
                            ' and VALUE1 through VALUE8 Nothing; a second set to "B" changes
                            ' nothing.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                            .VALUE4 = Nothing
                            .VALUE5 = Nothing
                            .VALUE6 = Nothing
                            .VALUE7 = Nothing
                            .VALUE8 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Description text of the linked child row, taken from VALUE rather than VALUEDB;
            ''' reading it also creates the child row if there is none.
            ''' </summary>
            Public ReadOnly Property ADRS_GROUPRELA_DESC() As String
                Get
                    Return Me.ADRS_GROUPRELA_Row.VALUE
                End Get
            End Property

            '''''KOMU_CHKIDLINK
            Public ReadOnly Property KOMU_CHKIDLINK_Row As KOMU_CHKIDLINKTable.KOMU_CHKIDLINKRow
                Get
                    ' Same lookup-or-create pattern as ADRS_GROUPRELA_Row, applied to the
                    ' KOMU_CHKIDLINK table and still keyed by this row's PKEY.
                    Dim resultTable = GetSafeChildTableProperties(Of KOMU_CHKIDLINKTable)()
                    Dim result As KOMU_CHKIDLINKTable.KOMU_CHKIDLINKRow
                    Dim fi As ModelRowCollection = resultTable.IndexContainer.GetIndex(resultTable.REFPKEYColumn).Rows(Me.PKEY)
                    If fi.Count <> 0 Then
                        result = CType(fi(0), KOMU_CHKIDLINKTable.KOMU_CHKIDLINKRow)
                    Else
                        result = CType(resultTable.NewRow, KOMU_CHKIDLINKTable.KOMU_CHKIDLINKRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        resultTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Same contract as ADRS_GROUPRELA: the value is kept in VALUEDB, mirrored into VALUE,
            ''' and a change clears the auxiliary fields.
            ''' </summary>
            Public Property KOMU_CHKIDLINK As String
                Get
                    Return Me.KOMU_CHKIDLINK_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.KOMU_CHKIDLINK_Row
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                            .VALUE4 = Nothing
                            .VALUE5 = Nothing
                            .VALUE6 = Nothing
                            .VALUE7 = Nothing
                            .VALUE8 = Nothing
                            ' Unlike ADRS_GROUPRELA, which clears only VALUE1 through VALUE8, this
                            ' setter clears VALUE1 through VALUE23.
                            .VALUE9 = Nothing
                            .VALUE10 = Nothing
                            .VALUE11 = Nothing
                            .VALUE12 = Nothing
                            .VALUE13 = Nothing
                            .VALUE14 = Nothing
                            .VALUE15 = Nothing
                            .VALUE16 = Nothing
                            .VALUE17 = Nothing
                            .VALUE18 = Nothing
                            .VALUE19 = Nothing
                            .VALUE20 = Nothing
                            .VALUE21 = Nothing
                            .VALUE22 = Nothing
                            .VALUE23 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUE of the KOMU_CHKIDLINK child row and creates that row if it does not
            ''' exist yet.
            ''' </summary>
            Public ReadOnly Property KOMU_CHKIDLINK_DESC() As String
                Get
                    Return Me.KOMU_CHKIDLINK_Row.VALUE
                End Get
            End Property


        End Class

    End Class

    Partial Public Class ADRS_CHKIDINTERNCOMTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Column objects are created in each constructor and then registered by AddColumns; row
        ''' properties reach them through these fields.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' The only non-string column, with a default of 0 instead of Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        ''' <summary>
        ''' VALUEDB and the VALUE columns before it are registered without a ColFunction tag.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' VALUE1 through VALUE23 each get a ColFunction tag in AddColumns, so consumers can find a
        ''' column by that tag instead of by its position.
        ''' </summary>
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
        ''' Parameterless constructor with no parent table; Clone uses it to create the empty copy.
        ''' </summary>
        Protected Sub New()
            ' The base table is named "ADRS_CHKIDINTERNCOM", and both constructors pass the same
            ' name.
            MyBase.New("ADRS_CHKIDINTERNCOM")

            ' IsPKey marks PKEY as the key column; every other string column defaults to Nothing.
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
            ' Must run after every column field is assigned. Called earlier, it would pass Nothing
            ' to Columns.Add for the unassigned fields.
            AddColumns()
            ' Runs after the columns are registered, in the same order as in the other
            ' constructor.
            InitClass()
        End Sub

        ''' <summary>
        ''' Constructor for use as a child table of FRMOST02Table; it repeats the column setup of
        ''' the parameterless constructor, so a column added to one must be added to the other.
        ''' </summary>
        Public Sub New(
          parentTable As FRMOST02Table)
            MyBase.New("ADRS_CHKIDINTERNCOM", parentTable)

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
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Passes a fresh parentless instance to InitClone, which fills it; the copy gets its own
        ''' column objects.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ADRS_CHKIDINTERNCOMTable)
        End Function

        ''' <summary>
        ''' Fixes the column order: PKEY, REFPKEY, IDX, then VALUE through VALUEDB, then VALUE1
        ''' through VALUE23. Code that reads columns by position relies on this sequence.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)

            ' These five value columns get no extended properties.
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
            Me.Columns.Add(Me.VALUE1Column)
            ' Each tag is written right after its column is added; the key is always
            ' "ColFunction", and each VALUEn column holds a different tag value.
            Me.VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
            Me.Columns.Add(Me.VALUE2Column)
            Me.VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"
            Me.Columns.Add(Me.VALUE3Column)
            Me.VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"
            Me.Columns.Add(Me.VALUE4Column)
            Me.VALUE4Column.ExtendedProperties("ColFunction") = "SQMODE"
            Me.Columns.Add(Me.VALUE5Column)
            Me.VALUE5Column.ExtendedProperties("ColFunction") = "LKEY"
            Me.Columns.Add(Me.VALUE6Column)
            Me.VALUE6Column.ExtendedProperties("ColFunction") = "VFCNTX"
            Me.Columns.Add(Me.VALUE7Column)
            Me.VALUE7Column.ExtendedProperties("ColFunction") = "VFMODE"
            Me.Columns.Add(Me.VALUE8Column)
            Me.VALUE8Column.ExtendedProperties("ColFunction") = "WITHDATE"
            Me.Columns.Add(Me.VALUE9Column)
            Me.VALUE9Column.ExtendedProperties("ColFunction") = "WITHREFERENCE"
            Me.Columns.Add(Me.VALUE10Column)
            Me.VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
            Me.Columns.Add(Me.VALUE11Column)
            Me.VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
            Me.Columns.Add(Me.VALUE12Column)
            Me.VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
            Me.Columns.Add(Me.VALUE13Column)
            Me.VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
            Me.Columns.Add(Me.VALUE14Column)
            Me.VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"
            Me.Columns.Add(Me.VALUE15Column)
            Me.VALUE15Column.ExtendedProperties("ColFunction") = "UNITMAX"
            Me.Columns.Add(Me.VALUE16Column)
            Me.VALUE16Column.ExtendedProperties("ColFunction") = "USEUNITMIN"
            Me.Columns.Add(Me.VALUE17Column)
            Me.VALUE17Column.ExtendedProperties("ColFunction") = "USEUNITMAX"
            Me.Columns.Add(Me.VALUE18Column)
            Me.VALUE18Column.ExtendedProperties("ColFunction") = "CURRENCYID"
            Me.Columns.Add(Me.VALUE19Column)
            Me.VALUE19Column.ExtendedProperties("ColFunction") = "ISATTRIBUTE"
            Me.Columns.Add(Me.VALUE20Column)
            Me.VALUE20Column.ExtendedProperties("ColFunction") = "COLORGRADIENT"
            Me.Columns.Add(Me.VALUE21Column)
            Me.VALUE21Column.ExtendedProperties("ColFunction") = "UNITIDVALUE"
            Me.Columns.Add(Me.VALUE22Column)
            Me.VALUE22Column.ExtendedProperties("ColFunction") = "WITHCOLORSCALE"
            Me.Columns.Add(Me.VALUE23Column)
            Me.VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"

        End Sub

        ''' <summary>
        ''' Called by NewRow for every row it builds, before the row reaches any caller.
        ''' </summary>
        Protected Overrides Function InitRow(
          result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            ' Seeds the primary-key column with the row's own RowIdentifier, so a new row has a
            ' key before any caller assigns one; a caller can still overwrite it through PKEY.
            result(Me.PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' Builds a row bound to this table, so the row's _container casts in the property
        ''' accessors succeed, then gives it its initial key.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRS_CHKIDINTERNCOMRow(Me))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow instantiates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ADRS_CHKIDINTERNCOMRow)
            End Get
        End Property

        ''' <summary>
        ''' Classifies this table as TransientNoDelete for the base framework.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.TransientNoDelete
            End Get
        End Property

        Partial Public Class ADRS_CHKIDINTERNCOMRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The table passed here becomes the container that every typed property casts back to
            ''' ADRS_CHKIDINTERNCOMTable.
            ''' </summary>
            Public Sub New(
              table As ADRS_CHKIDINTERNCOMTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Key of this row; InitRow seeds it from RowIdentifier.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    ' CType throws InvalidCastException if the row's container is not an
                    ' ADRS_CHKIDINTERNCOMTable.
                    Return Me.Get(CType(_container, ADRS_CHKIDINTERNCOMTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRS_CHKIDINTERNCOMTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the PKEY of the owning parent row; lookups by this link go through an index on
            ''' this column.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, ADRS_CHKIDINTERNCOMTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRS_CHKIDINTERNCOMTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Typed as Integer to match IDXColumn, which defaults to 0 on a new row.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(_container, ADRS_CHKIDINTERNCOMTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, ADRS_CHKIDINTERNCOMTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Display text of the row; the parent setters shown above write VALUE and VALUEDB
            ''' together.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(_container, ADRS_CHKIDINTERNCOMTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRS_CHKIDINTERNCOMTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, ADRS_CHKIDINTERNCOMTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRS_CHKIDINTERNCOMTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, ADRS_CHKIDINTERNCOMTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRS_CHKIDINTERNCOMTable).VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Last typed accessor of this row class; the later value columns are reached through
            ''' their column fields on the table.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, ADRS_CHKIDINTERNCOMTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ADRS_CHKIDINTERNCOMTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

        End Class

    End Class


End Class


End Namespace
