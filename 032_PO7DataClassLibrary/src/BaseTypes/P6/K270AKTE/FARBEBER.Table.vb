' FARBEBERTable is the second child table of BV_BEZFEGRUBERTable; it has the same eight columns as
' BEZFEGRUBERTable, and FARBEBERRow is its typed row. Each table instance holds its own column
' fields and registers them in AddColumns, and each row property casts the row's container back to
' FARBEBERTable to reach them. A BV_BEZFEGRUBERRow finds its FARBEBER row by REFPKEY and creates
' one when none exists, and that creation step is where PKEY and REFPKEY get their values.
Namespace BaseTypes.P6.K270AKTE
Partial Public Class BV_BEZFEGRUBERView
    Inherits  ObroFen.Data.Specialized.ModelView


    Partial Public Class FARBEBERTable
        Inherits  ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Flagged as the primary key. BV_BEZFEGRUBERRow.FARBEBER_Row writes a GUID string into it
        ''' when it creates a row here.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Must equal the PKEY of the owning BV_BEZFEGRUBERRow. The REFPKEY index and the relation
        ''' BV_BEZFEGRUBER_FARBEBER both match on this column.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' The owning row reads this as FARBE_DESC, and the FARBE setter writes it together with
        ''' VALUEDB.
        ''' </summary>
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Protected. Clone builds its copy with this constructor, which attaches no parent table.
        ''' </summary>
        Protected Sub New
            MyBase.New("FARBEBER")
            AddColumns
            InitClass
        End Sub

        ''' <summary>
        ''' Called from BV_BEZFEGRUBERTable.CreateChildTables. The name "FARBEBER" is the key by
        ''' which that table, its rows and BV_BEZFEGRUBERView.CreateColumns later find this table.
        ''' </summary>
        Public Sub New(parentTable As PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable)
            MyBase.New("FARBEBER", parentTable)
            AddColumns
            InitClass
        End Sub

        ''' <summary>
        ''' InitClone receives a table made by the protected constructor, so the copy starts with
        ''' its columns but has no parent link.
        ''' </summary>
        public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.FARBEBERTable)
        End Function

        ''' <summary>
        ''' Same column set and order as BEZFEGRUBERTable.AddColumns. The view's CreateColumns reads
        ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB from here.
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
        ''' Stores the row's RowIdentifier as its primary-key value, so the row is keyed even before
        ''' a caller assigns PKEY.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The returned row still has to be added by the caller; FARBEBER_Row calls AddRow after it
        ''' has set the keys.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_BEZFEGRUBERView.FARBEBERTable.FARBEBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_BEZFEGRUBERView.FARBEBERTable.FARBEBERRow)
            End Get
        End Property


        ''' <summary>
        ''' Reports DataCustomerDBChild, the same kind as BEZFEGRUBERTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.DataCustomerDBChild
            End Get
        End Property


        Partial Public Class FARBEBERRow
            Inherits  ObroFen.Data.ModelRow

            ''' <summary>
            ''' The properties below reach their columns by casting _container to FARBEBERTable. Any
            ''' other container type makes CType throw InvalidCastException.
            ''' </summary>
            Public Sub New(table As PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.FARBEBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As  system.String
                Get
                    Return [Get](Of String)(CType(_container, BV_BEZFEGRUBERView.FARBEBERTable).PKEYColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BEZFEGRUBERView.FARBEBERTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY() As  system.String
                Get
                    Return [Get](Of String)(CType(_container, BV_BEZFEGRUBERView.FARBEBERTable).REFPKEYColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BEZFEGRUBERView.FARBEBERTable).REFPKEYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' FARBEBER_Row never consults IDX; it takes the first REFPKEY match.
            ''' </summary>
            Public Property IDX() As  system.Int32
                Get
                    Return [Get](Of Integer)(CType(_container, BV_BEZFEGRUBERView.FARBEBERTable).IDXColumn)
                End Get
                Set
                    [Set](Of Integer)(CType(_container, BV_BEZFEGRUBERView.FARBEBERTable).IDXColumn, Value)
                End Set
            End Property

            Public Property VALUE() As  system.String
                Get
                    Return [Get](Of String)(CType(_container, BV_BEZFEGRUBERView.FARBEBERTable).VALUEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BEZFEGRUBERView.FARBEBERTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC() As  system.String
                Get
                    Return [Get](Of String)(CType(_container, BV_BEZFEGRUBERView.FARBEBERTable).VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BEZFEGRUBERView.FARBEBERTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE() As  system.String
                Get
                    Return [Get](Of String)(CType(_container, BV_BEZFEGRUBERView.FARBEBERTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BEZFEGRUBERView.FARBEBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As  system.String
                Get
                    Return [Get](Of String)(CType(_container, BV_BEZFEGRUBERView.FARBEBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BEZFEGRUBERView.FARBEBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The FARBE setter compares this column against the incoming value, and only a
            ''' difference leads to a write of this column and VALUE.
            ''' </summary>
            Public Property VALUEDB() As  system.String
                Get
                    Return [Get](Of String)(CType(_container, BV_BEZFEGRUBERView.FARBEBERTable).VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BEZFEGRUBERView.FARBEBERTable).VALUEDBColumn, Value)
                End Set
            End Property


        End Class

    End Class

End Class
End Namespace
