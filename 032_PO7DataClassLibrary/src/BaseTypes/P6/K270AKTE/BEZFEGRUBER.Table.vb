' Defines BEZFEGRUBERTable, a child table nested in BV_BEZFEGRUBERView, and its typed row
' BEZFEGRUBERRow. The table declares eight columns as read-only fields, registers them in
' AddColumns and gives each new row a primary-key value in InitRow. Every row property reads or
' writes one of those column fields through the table that holds the row, so a row works only
' inside a BEZFEGRUBERTable. A BV_BEZFEGRUBER row finds its child here by REFPKEY, and when it
' creates the child it fills in both PKEY and REFPKEY.
Namespace BaseTypes.P6.K270AKTE
Partial Public Class BV_BEZFEGRUBERView
    Inherits  ObroFen.Data.Specialized.ModelView


    Partial Public Class BEZFEGRUBERTable
        Inherits  ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Flagged IsPKey, so this is the table's primary-key column.
        ''' BV_BEZFEGRUBERRow.BEZFEGRUBER_Row writes a GUID string into it when it creates a row
        ''' here.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Must equal the PKEY of the owning BV_BEZFEGRUBERRow. The owning row finds its child by
        ''' looking this column up in the table's index, and the relation BV_BEZFEGRUBER_BEZFEGRUBER
        ''' joins on the same column.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' Read back by the owning row as BEZFEGRU_DESC. The BEZFEGRU setter writes the same string
        ''' here and into VALUEDB in one step.
        ''' </summary>
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Protected and parameterless, so only this class and its subclasses can call it, and
        ''' Clone depends on it. It attaches no parent table.
        ''' </summary>
        Protected Sub New
            MyBase.New("BEZFEGRUBER")
            AddColumns
            InitClass
        End Sub

        ''' <summary>
        ''' Called from BV_BEZFEGRUBERTable.CreateChildTables, which passes itself as parentTable.
        ''' The name "BEZFEGRUBER" given to the base is the name the parent table, its rows and the
        ''' view use later to find this table.
        ''' </summary>
        Public Sub New(parentTable As PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable)
            MyBase.New("BEZFEGRUBER", parentTable)
            ' Both constructors register the columns before they call InitClass.
            AddColumns
            InitClass
        End Sub

        ''' <summary>
        ''' Builds the copy with the protected constructor and passes it to InitClone, so the new
        ''' table starts with its columns but without the parent passed to the public constructor.
        ''' </summary>
        public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BEZFEGRUBERTable)
        End Function

        ''' <summary>
        ''' Registers the same field instances that the row properties later pass to Get and Set, in
        ''' declaration order.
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
        ''' Copies the row's RowIdentifier into the primary-key column, so a row from NewRow already
        ''' has a key before any caller sets one.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds a typed row bound to this table and passes it through InitRow. Callers such as
        ''' BV_BEZFEGRUBERRow then call AddRow themselves after they set the keys.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_BEZFEGRUBERView.BEZFEGRUBERTable.BEZFEGRUBERRow(Me))
        End Function

        ''' <summary>
        ''' Names the same row class that NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_BEZFEGRUBERView.BEZFEGRUBERTable.BEZFEGRUBERRow)
            End Get
        End Property


        ''' <summary>
        ''' DataCustomerDBChild, while the owning BV_BEZFEGRUBERTable reports DataCustomerDB.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.DataCustomerDBChild
            End Get
        End Property


        Partial Public Class BEZFEGRUBERRow
            Inherits  ObroFen.Data.ModelRow

            ''' <summary>
            ''' Each property below casts _container to BEZFEGRUBERTable to reach its column field.
            ''' If the container has any other type, CType throws InvalidCastException.
            ''' </summary>
            Public Sub New(table As PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BEZFEGRUBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Goes through the base row's generic Get and Set with this table's own column
            ''' instance, so the value stays typed. Every property below follows the same pattern.
            ''' </summary>
            Public Property PKEY() As  system.String
                Get
                    Return [Get](Of String)(CType(_container, BV_BEZFEGRUBERView.BEZFEGRUBERTable).PKEYColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BEZFEGRUBERView.BEZFEGRUBERTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY() As  system.String
                Get
                    Return [Get](Of String)(CType(_container, BV_BEZFEGRUBERView.BEZFEGRUBERTable).REFPKEYColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BEZFEGRUBERView.BEZFEGRUBERTable).REFPKEYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The only Integer column. BEZFEGRUBER_Row never reads IDX; it takes the first row the
            ''' REFPKEY index returns.
            ''' </summary>
            Public Property IDX() As  system.Int32
                Get
                    Return [Get](Of Integer)(CType(_container, BV_BEZFEGRUBERView.BEZFEGRUBERTable).IDXColumn)
                End Get
                Set
                    [Set](Of Integer)(CType(_container, BV_BEZFEGRUBERView.BEZFEGRUBERTable).IDXColumn, Value)
                End Set
            End Property

            Public Property VALUE() As  system.String
                Get
                    Return [Get](Of String)(CType(_container, BV_BEZFEGRUBERView.BEZFEGRUBERTable).VALUEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BEZFEGRUBERView.BEZFEGRUBERTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC() As  system.String
                Get
                    Return [Get](Of String)(CType(_container, BV_BEZFEGRUBERView.BEZFEGRUBERTable).VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BEZFEGRUBERView.BEZFEGRUBERTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE() As  system.String
                Get
                    Return [Get](Of String)(CType(_container, BV_BEZFEGRUBERView.BEZFEGRUBERTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BEZFEGRUBERView.BEZFEGRUBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As  system.String
                Get
                    Return [Get](Of String)(CType(_container, BV_BEZFEGRUBERView.BEZFEGRUBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BEZFEGRUBERView.BEZFEGRUBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' BEZFEGRU returns this column, and its setter compares the incoming value against it
            ''' before writing anything.
            ''' </summary>
            Public Property VALUEDB() As  system.String
                Get
                    Return [Get](Of String)(CType(_container, BV_BEZFEGRUBERView.BEZFEGRUBERTable).VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, BV_BEZFEGRUBERView.BEZFEGRUBERTable).VALUEDBColumn, Value)
                End Set
            End Property


        End Class

    End Class

End Class
End Namespace
