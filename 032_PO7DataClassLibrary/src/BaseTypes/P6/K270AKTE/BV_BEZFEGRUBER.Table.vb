' Defines BV_BEZFEGRUBERTable, the table behind BV_BEZFEGRUBERView, whose rows each read one
' BEZFEGRUBER child row and one FARBEBER child row. When built under a K270AKTE table, the
' constructor adds three columns, creates both child tables with itself as parent and links each
' child through a relation from PKEY to the child's REFPKEY. Each BV_BEZFEGRUBERRow reaches its
' children through an index on REFPKEY and creates a child the first time it finds none, so
' reading BEZFEGRU, FARBE or their _DESC forms can add rows. CreateView picks a BV_BEZFEGRUBERView
' constructor based on the type of the parent row.
Namespace BaseTypes.P6.K270AKTE
Partial Public Class BV_BEZFEGRUBERView
    Inherits  ObroFen.Data.Specialized.ModelView


    Partial Public Class BV_BEZFEGRUBERTable
        Inherits  ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Child rows are found by matching their REFPKEY against this value, both in the relations
        ''' and in the row lookups below.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Nothing in this file assigns this column. Child rows point at PKEY, not at this column.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

        ''' <summary>
        ''' The only caller in this file is Clone. Unlike the public constructor, it creates no
        ''' child tables and no relations itself.
        ''' </summary>
        Protected Sub New
            MyBase.New("BV_BEZFEGRUBER")
            AddColumns
            InitClass
        End Sub

        Public Sub New(parentTable As PO7DataClassLibrary.BaseTypes.P6.K270AKTE.K270AKTEView.K270AKTETable)
            MyBase.New("BV_BEZFEGRUBER", parentTable)
            AddColumns
            ' The order matters here. The columns must already be added before
            ' Me.Columns.Column("PKEY") can find PKEY, and both child tables must exist before
            ' Me.Column looks up their REFPKEY columns by table name.
            CreateChildTables
            ' Each relation joins PKEY here to REFPKEY in the named child, which is the same pair
            ' of columns the row properties use for their index lookup.
            CreateRelation("BV_BEZFEGRUBER_BEZFEGRUBER", Me.Columns.Column("PKEY"), Me.Column("BEZFEGRUBER","REFPKEY"), True)
            CreateRelation("BV_BEZFEGRUBER_FARBEBER", Me.Columns.Column("PKEY"), Me.Column("FARBEBER","REFPKEY"), True)
            InitClass
        End Sub

        ''' <summary>
        ''' The copy is built through the protected constructor and InitClone, so CreateChildTables
        ''' and CreateRelation are not run for it here.
        ''' </summary>
        public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable)
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
        End Sub

        ''' <summary>
        ''' An override must still create tables named BEZFEGRUBER and FARBEBER, because the
        ''' constructor's relations, the row properties and the view's CreateColumns all look them
        ''' up by those names. The local variables are discarded; the parentTable argument is what
        ''' ties each child to this table.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim vt_BEZFEGRUBER As New BV_BEZFEGRUBERView.BEZFEGRUBERTable(Me)
            Dim vt_FARBEBER As New BV_BEZFEGRUBERView.FARBEBERTable(Me)
        End Sub

        ''' <summary>
        ''' Tests the type of parentRow branch by branch and calls the matching BV_BEZFEGRUBERView
        ''' constructor. With no parent row it returns a view over the whole table, and for any
        ''' other type it defers to the base class. For example, a K270AKTERow reaches the third
        ''' branch and yields a view tied to that row and to parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return new BV_BEZFEGRUBERView(Me)
            ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.P6.K270AKTE.K270AKTEView.K270AKTERowView Then
                Return new BV_BEZFEGRUBERView(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.K270AKTE.K270AKTEView.K270AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.P6.K270AKTE.K270AKTEView.K270AKTETable.K270AKTERow Then
                Return new BV_BEZFEGRUBERView(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.K270AKTE.K270AKTEView.K270AKTETable.K270AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BV_BEZFEGRUBERRowView Then
                Return new BV_BEZFEGRUBERView(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BV_BEZFEGRUBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow Then
                Return new BV_BEZFEGRUBERView(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Writes the row's RowIdentifier into the primary-key column before NewRow returns the
        ''' row.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow)
            End Get
        End Property


        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' DataCustomerDB, while both child tables report DataCustomerDBChild.
                Return PatConstants.enumTableKind.DataCustomerDB
            End Get
        End Property


        Partial Public Class BV_BEZFEGRUBERRow
            Inherits  ObroFen.Data.ModelRow

            ''' <summary>
            ''' The properties cast _container to BV_BEZFEGRUBERTable, so a container of any other
            ''' type makes CType throw InvalidCastException.
            ''' </summary>
            Public Sub New(table As PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As  system.String
                Get
                    Return [Get](Of String)(CType(_container, BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable).PKEYColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY() As  system.String
                Get
                    Return [Get](Of String)(CType(_container, BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable).REFPKEYColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property IDX() As  system.Int32
                Get
                    Return [Get](Of Integer)(CType(_container, BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable).IDXColumn)
                End Get
                Set
                    [Set](Of Integer)(CType(_container, BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable).IDXColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Finds this row's BEZFEGRUBER child, or creates one when there is none. It asks the
            ''' child table's REFPKEY index for the rows whose REFPKEY equals this row's PKEY and
            ''' returns the first one; any further matches are ignored. The first read on a row
            ''' without a child inserts a new child row, and later reads find that row.
            ''' </summary>
            Public ReadOnly Property BEZFEGRUBER_Row As PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BEZFEGRUBERTable.BEZFEGRUBERRow
                Get
                    Dim childTable As PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BEZFEGRUBERTable = CType(GetSafeChildTableProperties("BEZFEGRUBER"), PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BEZFEGRUBERTable)
                    ' The lookup uses this row's current PKEY. If PKEY changes after a child
                    ' exists, that child no longer matches here, and the next read creates another
                    ' child.
                    Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If childRows.Count <> 0 Then
                        Return CType(childRows(0), BV_BEZFEGRUBERView.BEZFEGRUBERTable.BEZFEGRUBERRow)
                    Else
                        Dim NewChildRow As BV_BEZFEGRUBERView.BEZFEGRUBERTable.BEZFEGRUBERRow = CType(childTable.NewRow, BV_BEZFEGRUBERView.BEZFEGRUBERTable.BEZFEGRUBERRow)
                        ' A new GUID in "N" format, which is 32 hex digits without hyphens, goes
                        ' into PKEY after InitRow has run. REFPKEY ties the child to this row so
                        ' the index lookup above finds it next time, and AddRow runs only after
                        ' both keys are set.
                        NewChildRow.PKEY = System.Guid.NewGuid.ToString("N")
                        NewChildRow.REFPKEY = PKEY
                        childTable.AddRow(NewChildRow)
                        Return NewChildRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Both the getter and the setter go through BEZFEGRUBER_Row, so either one can create
            ''' the child row. The setter writes only when Compare.String reports a difference, and
            ''' then it puts the same string into VALUEDB and VALUE. For example, setting "X" over a
            ''' VALUEDB of "Y" leaves both VALUEDB and VALUE as "X", while setting "Y" again writes
            ''' nothing.
            ''' </summary>
            Public Property BEZFEGRU() As string
              Get
                Return BEZFEGRUBER_Row.VALUEDB
              End Get
              Set(ByVal Value As string)
                ' With evaluates BEZFEGRUBER_Row once, so the comparison and both writes act on
                ' the same child row.
                With BEZFEGRUBER_Row
                  If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
                    .VALUEDB = Value
                    .VALUE = Value
                  End If
                End With
              End Set
            End Property

            ''' <summary>
            ''' VALUE equals VALUEDB after a write through BEZFEGRU, but it can differ when VALUE is
            ''' set directly on the child row.
            ''' </summary>
            Public ReadOnly Property BEZFEGRU_DESC() As string
              Get
                Return BEZFEGRUBER_Row.VALUE
              End Get
            End Property

            ''' <summary>
            ''' Uses the same find-or-create lookup as BEZFEGRUBER_Row, against the FARBEBER child
            ''' table and its REFPKEY index.
            ''' </summary>
            Public ReadOnly Property FARBEBER_Row As PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.FARBEBERTable.FARBEBERRow
                Get
                    Dim childTable As PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.FARBEBERTable = CType(GetSafeChildTableProperties("FARBEBER"), PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.FARBEBERTable)
                    Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If childRows.Count <> 0 Then
                        Return CType(childRows(0), BV_BEZFEGRUBERView.FARBEBERTable.FARBEBERRow)
                    Else
                        Dim NewChildRow As BV_BEZFEGRUBERView.FARBEBERTable.FARBEBERRow = CType(childTable.NewRow, BV_BEZFEGRUBERView.FARBEBERTable.FARBEBERRow)
                        NewChildRow.PKEY = System.Guid.NewGuid.ToString("N")
                        NewChildRow.REFPKEY = PKEY
                        childTable.AddRow(NewChildRow)
                        Return NewChildRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Same compare-then-write as BEZFEGRU: VALUEDB and VALUE of the FARBEBER child receive
            ''' the same string, and an equal value causes no write.
            ''' </summary>
            Public Property FARBE() As string
              Get
                Return FARBEBER_Row.VALUEDB
              End Get
              Set(ByVal Value As string)
                With FARBEBER_Row
                  If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
                    .VALUEDB = Value
                    .VALUE = Value
                  End If
                End With
              End Set
            End Property

            ''' <summary>
            ''' Reading this can also create the FARBEBER child row, through FARBEBER_Row.
            ''' </summary>
            Public ReadOnly Property FARBE_DESC() As string
              Get
                Return FARBEBER_Row.VALUE
              End Get
            End Property


        End Class

    End Class

End Class
End Namespace
