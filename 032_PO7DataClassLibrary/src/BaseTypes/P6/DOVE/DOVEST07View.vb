' Defines a data model in which a DOVEST07 row is linked to an EMADESCRIPTIVEFILENAMEID row, plus
' a flattened view that shows fields of both as one record. DOVEST07Table is built under a DOVE
' parent table, creates EMADESCRIPTIVEFILENAMEIDTable as its child and relates its PKEY to the
' child's REFPKEY. DOVEST07Row finds its linked child row through an index on REFPKEY and creates
' the row when none is found. DOVEST07View builds columns that point at one column of the parent
' table and five of the child table, and wraps each inner row in a DOVEST07RowView so bound code
' reads and writes those columns. Both the view and the row find tables by the names "DOVEST07"
' and "EMADESCRIPTIVEFILENAMEID", so those strings must match the names the table constructors
' pass to their base.
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.DOVE
Partial Public Class DOVEST07View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds a view over the whole table with no parent scope. Every view constructor passes the
    ''' same view name "DOVE_DOVEST07" to the base, so changing it in one place but not the others
    ''' would give views of the same data different names.
    ''' </summary>
    Public Sub New(ByVal mt As DOVEST07Table)
        MyBase.New("DOVE_DOVEST07", mt)
    End Sub
    ''' <summary>
    ''' This and the next three constructors scope the view to the rows linked to one parent through
    ''' the given relation. The four overloads cover a DOVE parent and a DOVEST07 parent, each as a
    ''' row view or as a raw row, and DOVEST07Table.CreateView picks among them by the runtime type
    ''' of the row.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As ModelRelation)
        MyBase.New("DOVE_DOVEST07", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ModelRelation)
        MyBase.New("DOVE_DOVEST07", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As DOVEST07RowView, ByVal relation As ModelRelation)
        MyBase.New("DOVE_DOVEST07", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As DOVEST07Table.DOVEST07Row, ByVal relation As ModelRelation)
        MyBase.New("DOVE_DOVEST07", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the flattened columns: one from DOVEST07Table and five from its child
    ''' EMADESCRIPTIVEFILENAMEIDTable, each a ModelColumn wrapping its source column. Each backing
    ''' field is assigned here and then added. The DOVEST07RowView properties read these fields, so
    ''' a column left out here would leave its row-view property pointing at a field that is still
    ''' Nothing.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
         ' The lookup keys must equal the names given to MyBase.New in the two table constructors.
         ' If a table is renamed, these lookups miss and the column accesses below fail.
         Dim parentTable As DOVEST07Table = CType(_tables.Value("DOVEST07"), DOVEST07Table)
         Dim _EMADESCRIPTIVEFILENAMEIDChildTable As EMADESCRIPTIVEFILENAMEIDTable = CType(_tables.Value("EMADESCRIPTIVEFILENAMEID"), EMADESCRIPTIVEFILENAMEIDTable)

         ' View column names join the source table name, an underscore and the source column name.
         ' For example, EMADESCRIPTIVEFILENAMEID and VALUE give EMADESCRIPTIVEFILENAMEID_VALUE.
         ' DOVEST07RowView reaches the columns through the fields, not through these names.
         _DOVEST07_EMADESCRIPTIVEFILENAMEVALUEColumn = New ModelColumn(Of String,String)("DOVEST07_EMADESCRIPTIVEFILENAMEVALUE", parentTable.EMADESCRIPTIVEFILENAMEVALUEColumn)
         Me.Columns.Add(_DOVEST07_EMADESCRIPTIVEFILENAMEVALUEColumn)
        _EMADESCRIPTIVEFILENAMEID_VALUEColumn = New ModelColumn(Of String,String)("EMADESCRIPTIVEFILENAMEID_VALUE", _EMADESCRIPTIVEFILENAMEIDChildTable.VALUEColumn)
        Me.Columns.Add(_EMADESCRIPTIVEFILENAMEID_VALUEColumn)
        _EMADESCRIPTIVEFILENAMEID_VALUEFICColumn = New ModelColumn(Of String,String)("EMADESCRIPTIVEFILENAMEID_VALUEFIC", _EMADESCRIPTIVEFILENAMEIDChildTable.VALUEFICColumn)
        Me.Columns.Add(_EMADESCRIPTIVEFILENAMEID_VALUEFICColumn)
        _EMADESCRIPTIVEFILENAMEID_VALUEQMODEColumn = New ModelColumn(Of String,String)("EMADESCRIPTIVEFILENAMEID_VALUEQMODE", _EMADESCRIPTIVEFILENAMEIDChildTable.VALUEQMODEColumn)
        Me.Columns.Add(_EMADESCRIPTIVEFILENAMEID_VALUEQMODEColumn)
        _EMADESCRIPTIVEFILENAMEID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String,String)("EMADESCRIPTIVEFILENAMEID_VALUEINFOCONDPARAM", _EMADESCRIPTIVEFILENAMEIDChildTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_EMADESCRIPTIVEFILENAMEID_VALUEINFOCONDPARAMColumn)
        _EMADESCRIPTIVEFILENAMEID_VALUEDBColumn = New ModelColumn(Of String,String)("EMADESCRIPTIVEFILENAMEID_VALUEDB", _EMADESCRIPTIVEFILENAMEIDChildTable.VALUEDBColumn)
        Me.Columns.Add(_EMADESCRIPTIVEFILENAMEID_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' The backing fields are Protected so a partial or derived class can set them. They stay
    ''' Nothing until CreateColumns runs, and the read-only properties only expose them.
    ''' </summary>
    Protected _DOVEST07_EMADESCRIPTIVEFILENAMEVALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property DOVEST07_EMADESCRIPTIVEFILENAMEVALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _DOVEST07_EMADESCRIPTIVEFILENAMEVALUEColumn
        End Get
    End Property
    Protected _EMADESCRIPTIVEFILENAMEID_VALUEColumn As ModelColumn(Of String, String)
     Public ReadOnly Property EMADESCRIPTIVEFILENAMEID_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _EMADESCRIPTIVEFILENAMEID_VALUEColumn
        End Get
     End Property
    Protected _EMADESCRIPTIVEFILENAMEID_VALUEFICColumn As ModelColumn(Of String, String)
     Public ReadOnly Property EMADESCRIPTIVEFILENAMEID_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _EMADESCRIPTIVEFILENAMEID_VALUEFICColumn
        End Get
     End Property
    Protected _EMADESCRIPTIVEFILENAMEID_VALUEQMODEColumn As ModelColumn(Of String, String)
     Public ReadOnly Property EMADESCRIPTIVEFILENAMEID_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _EMADESCRIPTIVEFILENAMEID_VALUEQMODEColumn
        End Get
     End Property
    Protected _EMADESCRIPTIVEFILENAMEID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
     Public ReadOnly Property EMADESCRIPTIVEFILENAMEID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _EMADESCRIPTIVEFILENAMEID_VALUEINFOCONDPARAMColumn
        End Get
     End Property
    Protected _EMADESCRIPTIVEFILENAMEID_VALUEDBColumn As ModelColumn(Of String, String)
     Public ReadOnly Property EMADESCRIPTIVEFILENAMEID_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _EMADESCRIPTIVEFILENAMEID_VALUEDBColumn
        End Get
     End Property

    ''' <summary>
    ''' Wraps each inner row in a DOVEST07RowView bound to this view. The cast requires the inner
    ''' row to be a DOVEST07Row, so a row of any other type raises an InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New DOVEST07RowView(Me, CType(innerRow, DOVEST07Table.DOVEST07Row))
    End Function

    ''' <summary>
    ''' Must name the type that NewRow creates, so the two change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(DOVEST07RowView)
        End Get
    End Property

     ''' <summary>
     ''' Holds the DOVEST07 records: a string primary key, two reference keys, an integer index and
     ''' the EMADESCRIPTIVEFILENAMEVALUE field. Its public constructor adds
     ''' EMADESCRIPTIVEFILENAMEIDTable as a child.
     ''' </summary>
     Public Class DOVEST07Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEYColumn is the only column here flagged IsPKey. The child relation and the child-row
        ''' lookup both match the child's REFPKEY against this value.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        ''' <summary>
        ''' IDX defaults to 0; every other column in this table defaults to Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly EMADESCRIPTIVEFILENAMEVALUEColumn As New ModelColumn(Of String)("EMADESCRIPTIVEFILENAMEVALUE", Nothing)

        ''' <summary>
        ''' Used by Clone. It adds the columns but, unlike the public constructor, passes no parent
        ''' to the base and builds no child table or relation.
        ''' </summary>
        Protected Sub New()
            MyBase.New("DOVEST07")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' The steps run in a fixed order. The columns must exist before CreateRelation looks up
        ''' "PKEY" in Me.Columns, and the child table must exist before CreateRelation asks for its
        ''' REFPKEY column by table name. InitClass runs last, once the table is fully built.
        ''' </summary>
        Public Sub New(parentTable As DOVEView.DOVETable)
            MyBase.New("DOVEST07", parentTable)
            AddColumns()
            CreateChildTables()
            ' Relates this table's PKEY to the child's REFPKEY. EMADESCRIPTIVEFILENAMEID_Row
            ' matches on the same two columns, so both must change together.
            CreateRelation("DOVEST07_EMADESCRIPTIVEFILENAMEID", Me.Columns.Column("PKEY"), Me.Column("EMADESCRIPTIVEFILENAMEID", "REFPKEY"), True)


            InitClass()
        End Sub
        ''' <summary>
        ''' The clone starts from the parameterless constructor, and InitClone fills it in from this
        ''' table. That constructor adds no child table or relation of its own.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New DOVEST07Table)
        End Function

        Protected Sub AddColumns()

            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.REFPKEYMAINColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.EMADESCRIPTIVEFILENAMEVALUEColumn)

        End Sub
        ''' <summary>
        ''' Overridable, so a derived table can build a different set of children. The public
        ''' constructor calls it before CreateRelation, which needs the child already in place.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()

            ' The child receives Me as its parent table. The local variable is not read again;
            ' later code reaches the child only by its name "EMADESCRIPTIVEFILENAMEID".
            Dim _EMADESCRIPTIVEFILENAMEIDChildTable As New EMADESCRIPTIVEFILENAMEIDTable(Me)

        End Sub
        ''' <summary>
        ''' Chooses the view constructor from the runtime type of parentRow. Nothing gives a view of
        ''' the whole table. The four DOVE and DOVEST07 row types give a view scoped through
        ''' parentRelation, and any other type falls through to the base implementation. For
        ''' example, a DOVEST07Row passed with a relation reaches the last ElseIf and becomes the
        ''' parent of a new scoped view.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

            If parentRow Is Nothing Then
                Return New DOVEST07View(Me)
            ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                Return New DOVEST07View(CType(parentRow, DOVEView.DOVERowView), parentRelation)
            ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                Return New DOVEST07View(CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
            ElseIf TypeOf parentRow Is DOVEST07View.DOVEST07RowView Then
                Return New DOVEST07View(CType(parentRow, DOVEST07View.DOVEST07RowView), parentRelation)
            ElseIf TypeOf parentRow Is DOVEST07View.DOVEST07Table.DOVEST07Row Then
                Return New DOVEST07View(CType(parentRow, DOVEST07View.DOVEST07Table.DOVEST07Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function


        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New DOVEST07Row(Me))
        End Function
        ''' <summary>
        ''' Before a new row is returned, its primary key is set to its RowIdentifier, so a row from
        ''' NewRow carries a key before anyone adds it to the table.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(DOVEST07Row)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SIMPLEDATATABLE
            End Get
        End Property

        ''' <summary>
        ''' Typed row for DOVEST07Table. Every property casts _container to DOVEST07Table to reach
        ''' its column fields, so a row must belong to that table, as rows made by its NewRow do.
        ''' </summary>
        Public Class DOVEST07Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As DOVEST07Table)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, DOVEST07Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEST07Table).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, DOVEST07Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEST07Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return [Get](CType(_container, DOVEST07Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEST07Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, DOVEST07Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, DOVEST07Table).IDXColumn, value)
                End Set
            End Property

            Public Property EMADESCRIPTIVEFILENAMEVALUE() As String
                Get
                    Return [Get](CType(_container, DOVEST07Table).EMADESCRIPTIVEFILENAMEVALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEST07Table).EMADESCRIPTIVEFILENAMEVALUEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Returns the child row whose REFPKEY equals this row's PKEY, and creates and adds one
            ''' when none exists. Reading this property can therefore change the child table. When
            ''' several child rows share the key, only the first one in the index result is
            ''' returned.
            ''' </summary>
            Public ReadOnly Property EMADESCRIPTIVEFILENAMEID_Row() As EMADESCRIPTIVEFILENAMEIDTable.EMADESCRIPTIVEFILENAMEIDRow
                Get
                    Dim EMADESCRIPTIVEFILENAMEID_Table As EMADESCRIPTIVEFILENAMEIDTable = CType(Me.GetSafeChildTableProperties("EMADESCRIPTIVEFILENAMEID"), EMADESCRIPTIVEFILENAMEIDTable)
                    ' Gets the child table's index on its REFPKEY column and asks it for the rows
                    ' keyed by this row's PKEY. The code expects a collection back and tests its
                    ' Count.
                    Dim EMADESCRIPTIVEFILENAMEID_Rows As ModelRowCollection = EMADESCRIPTIVEFILENAMEID_Table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {EMADESCRIPTIVEFILENAMEID_Table.REFPKEYColumn}).Rows(Me.PKEY())
                    ' Count is an Integer used as a condition, so any non-zero count takes the
                    ' first branch and zero creates a new row.
                    If EMADESCRIPTIVEFILENAMEID_Rows.Count Then
                        Return CType(EMADESCRIPTIVEFILENAMEID_Rows(0), EMADESCRIPTIVEFILENAMEIDTable.EMADESCRIPTIVEFILENAMEIDRow)
                    Else
                        ' NewRow has already set the new row's PKEY to its row identifier through
                        ' InitRow. The next line replaces it with a new GUID in "N" format, which
                        ' is 32 hexadecimal digits with no hyphens or braces.
                        Dim NewEMADESCRIPTIVEFILENAMEIDR As EMADESCRIPTIVEFILENAMEIDTable.EMADESCRIPTIVEFILENAMEIDRow = CType(EMADESCRIPTIVEFILENAMEID_Table.NewRow, EMADESCRIPTIVEFILENAMEIDTable.EMADESCRIPTIVEFILENAMEIDRow)

                        NewEMADESCRIPTIVEFILENAMEIDR.PKEY = System.Guid.NewGuid.ToString("N")
                        ' Links the new row to this parent by the same key the index lookup above
                        ' searches on.
                        NewEMADESCRIPTIVEFILENAMEIDR.REFPKEY = Me.PKEY
                        EMADESCRIPTIVEFILENAMEID_Table.AddRow(NewEMADESCRIPTIVEFILENAMEIDR)
                        Return NewEMADESCRIPTIVEFILENAMEIDR
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Both get and set go through EMADESCRIPTIVEFILENAMEID_Row, so even a read adds an
            ''' empty child row when none exists. The value itself is stored in the child's VALUEDB
            ''' column.
            ''' </summary>
            Public Property EMADESCRIPTIVEFILENAMEID() As String
                Get
                    Return EMADESCRIPTIVEFILENAMEID_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                   Dim InnerR As EMADESCRIPTIVEFILENAMEIDTable.EMADESCRIPTIVEFILENAMEIDRow = EMADESCRIPTIVEFILENAMEID_Row
                    ' Writes only when the shared String comparer reports a difference, so
                    ' assigning the current value changes no column. The child row may still have
                    ' been created by the read on the line above.
                    If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(InnerR.VALUEDB, value) Then
                        InnerR.VALUEDB = value
                        ' VALUE, which EMADESCRIPTIVEFILENAMEID_DESC returns, is set to the same
                        ' text as VALUEDB on every change. A separate description must be written
                        ' to the child's VALUE after this setter runs, or the next change
                        ' overwrites it.
                        InnerR.VALUE = value
                    End If

                End Set
            End Property


            ''' <summary>
            ''' Reads the child's VALUE column. Like the property above, it creates the child row if
            ''' it is missing.
            ''' </summary>
            Public ReadOnly Property EMADESCRIPTIVEFILENAMEID_DESC() As String
                Get
                    Return EMADESCRIPTIVEFILENAMEID_Row.VALUE
                End Get
            End Property

        End Class

    End Class

        ''' <summary>
        ''' Child table that holds the linked record of a DOVEST07 row, joined by its REFPKEY to the
        ''' parent's PKEY. VALUEDB holds the stored value and VALUE the text returned as its
        ''' description. The other three string columns reach the flattened view as they are.
        ''' </summary>
        Public Class EMADESCRIPTIVEFILENAMEIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Used by Clone. It passes no parent table to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("EMADESCRIPTIVEFILENAMEID")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Called from DOVEST07Table.CreateChildTables with the parent table. It adds no child
            ''' tables or relations of its own.
            ''' </summary>
            Public Sub New(parentTable As DOVEST07View.DOVEST07Table)
                MyBase.New("EMADESCRIPTIVEFILENAMEID", parentTable)
                AddColumns()
                InitClass()
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New EMADESCRIPTIVEFILENAMEIDTable)
            End Function

            Protected Sub AddColumns()

                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Same rule as the parent table: a new row's primary key starts as its RowIdentifier.
            ''' For rows it creates, EMADESCRIPTIVEFILENAMEID_Row then replaces that key with a
            ''' GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New EMADESCRIPTIVEFILENAMEIDRow(Me))
            End Function


            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(EMADESCRIPTIVEFILENAMEIDRow)
                End Get
            End Property
            ''' <summary>
            ''' Reports SIMPLEDATALINKEXTTABLE, while the parent table reports SIMPLEDATATABLE, so
            ''' any caller that checks TableKind can tell the two apart.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SIMPLEDATALINKEXTTABLE
                End Get
            End Property

            ''' <summary>
            ''' Typed row for the child table. Its properties cast _container to
            ''' EMADESCRIPTIVEFILENAMEIDTable, so a row must belong to that table, as rows made by
            ''' its NewRow do.
            ''' </summary>
            Public Class EMADESCRIPTIVEFILENAMEIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As EMADESCRIPTIVEFILENAMEIDTable)
                    MyBase.New(table)
                End Sub


                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, EMADESCRIPTIVEFILENAMEIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, EMADESCRIPTIVEFILENAMEIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, EMADESCRIPTIVEFILENAMEIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, EMADESCRIPTIVEFILENAMEIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, EMADESCRIPTIVEFILENAMEIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, EMADESCRIPTIVEFILENAMEIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, EMADESCRIPTIVEFILENAMEIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Plain column accessor: writing VALUEDB here leaves VALUE as it is, unlike the
                ''' EMADESCRIPTIVEFILENAMEID setter on DOVEST07Row, which writes both.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, EMADESCRIPTIVEFILENAMEIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


     Partial Public Class DOVEST07RowView
        Inherits ModelRowView

        ''' <summary>
        ''' Each property reads or writes one view column built in CreateColumns, reached through
        ''' the DOVEST07View held in _container. DisplayName sets the name that component-model
        ''' consumers such as data binding show for the property.
        ''' </summary>
        <System.ComponentModel.DisplayName("EMADESCRIPTIVEFILENAMEVALUE")>
        Public Property DOVEST07_EMADESCRIPTIVEFILENAMEVALUE() As String
            Get
                Return [Get](Of String)(CType(_container, DOVEST07View).DOVEST07_EMADESCRIPTIVEFILENAMEVALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, DOVEST07View).DOVEST07_EMADESCRIPTIVEFILENAMEVALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as EMADESCRIPTIVEFILENAMEID_DESC because it maps to the child's VALUE column,
        ''' the same column DOVEST07Row.EMADESCRIPTIVEFILENAMEID_DESC returns.
        ''' </summary>
        <System.ComponentModel.DisplayName("EMADESCRIPTIVEFILENAMEID_DESC")>
        Public Property EMADESCRIPTIVEFILENAMEID_VALUE() As String  'EMADESCRIPTIVEFILENAMEID_DESC
            Get
                Return [Get](Of String)(CType(_container, DOVEST07View).EMADESCRIPTIVEFILENAMEID_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, DOVEST07View).EMADESCRIPTIVEFILENAMEID_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("EMADESCRIPTIVEFILENAMEID_VALUEFIC")>
        Public Property EMADESCRIPTIVEFILENAMEID_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(_container, DOVEST07View).EMADESCRIPTIVEFILENAMEID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, DOVEST07View).EMADESCRIPTIVEFILENAMEID_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("EMADESCRIPTIVEFILENAMEID_VALUEQMODE")>
        Public Property EMADESCRIPTIVEFILENAMEID_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(_container, DOVEST07View).EMADESCRIPTIVEFILENAMEID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, DOVEST07View).EMADESCRIPTIVEFILENAMEID_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("EMADESCRIPTIVEFILENAMEID_VALUEINFOCONDPARAM")>
        Public Property EMADESCRIPTIVEFILENAMEID_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(_container, DOVEST07View).EMADESCRIPTIVEFILENAMEID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, DOVEST07View).EMADESCRIPTIVEFILENAMEID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Displayed as EMADESCRIPTIVEFILENAMEID because it maps to the child's VALUEDB column,
        ''' which DOVEST07Row.EMADESCRIPTIVEFILENAMEID reads and writes.
        ''' </summary>
        <System.ComponentModel.DisplayName("EMADESCRIPTIVEFILENAMEID")>
        Public Property EMADESCRIPTIVEFILENAMEID_VALUEDB() As String 'EMADESCRIPTIVEFILENAMEID
            Get
                Return [Get](Of String)(CType(_container, DOVEST07View).EMADESCRIPTIVEFILENAMEID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' Sets only this view column. It has neither the paired VALUE update nor the
                ' unchanged-value check of DOVEST07Row.EMADESCRIPTIVEFILENAMEID.
                [Set](Of String)(CType(_container, DOVEST07View).EMADESCRIPTIVEFILENAMEID_VALUEDBColumn, value)
            End Set
        End Property


     End Class

End Class

End Namespace
