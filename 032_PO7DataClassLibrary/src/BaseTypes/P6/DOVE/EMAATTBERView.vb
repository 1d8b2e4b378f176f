' Presents the EMAATTBER table as a model view named "DOVE_EMAATTBER", either on its own or as a
' child of a parent row through a ModelRelation. CreateColumns builds five string columns, each
' mapped to one source column of the table, and stores them in protected fields that the read-only
' column properties return. NewRow wraps each inner table row in an EMAATTBERRowView, whose typed
' properties read and write values through the owning view's column objects. Those row properties
' therefore depend on CreateColumns having run first, because until then the column fields are
' Nothing.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Namespace BaseTypes.P6.DOVE
    Partial Public Class EMAATTBERView
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' Builds a standalone view directly over the given table instance.
        ''' </summary>
        Public Sub New(mt As EMAATTBERTable)
            MyBase.New("DOVE_EMAATTBER", mt)
        End Sub
        ''' <summary>
        ''' Each of the four constructors below binds the view to a parent row through a relation,
        ''' accepting either a row view or a raw table row, from DOVE or from this same view; all
        ''' pass the same view name.
        ''' </summary>
        Public Sub New(parentRow As DOVEView.DOVERowView, relation As ModelRelation)
            MyBase.New("DOVE_EMAATTBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As DOVEView.DOVETable.DOVERow, relation As ModelRelation)
            MyBase.New("DOVE_EMAATTBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As EMAATTBERRowView, relation As ModelRelation)
            MyBase.New("DOVE_EMAATTBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As EMAATTBERTable.EMAATTBERRow, relation As ModelRelation)
            MyBase.New("DOVE_EMAATTBER", parentRow, relation)
        End Sub
#Region "columns"
        '-----------  Automatically generated Columns -------------
        Protected _EMAATTBER_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Like the other column fields, this is assigned only in CreateColumns and stays Nothing
        ''' before that.
        ''' </summary>
        Protected _EMAATTBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _EMAATTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _EMAATTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _EMAATTBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Takes the "EMAATTBER" entry from _tables as the source and, for each column, creates a
        ''' view column named with the "EMAATTBER_" prefix over the matching table column, passing
        ''' Nothing for both remaining arguments.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' constructor columns
            Dim columnssource As EMAATTBERTable = _tables("EMAATTBER")

            '   origin column is VALUE of EMAATTBER
            _EMAATTBER_VALUEColumn = New ModelColumn(Of String, String)("EMAATTBER_VALUE", columnssource.VALUEColumn, Nothing, Nothing)
            ' The order of the Columns.Add calls sets each column's position in the Columns
            ' collection, so reordering them changes positional access.
            Columns.Add(_EMAATTBER_VALUEColumn)
            '   origin column is VALUEFIC of EMAATTBER
            _EMAATTBER_VALUEFICColumn = New ModelColumn(Of String, String)("EMAATTBER_VALUEFIC", columnssource.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_EMAATTBER_VALUEFICColumn)
            '   origin column is VALUEQMODE of EMAATTBER
            _EMAATTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("EMAATTBER_VALUEQMODE", columnssource.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_EMAATTBER_VALUEQMODEColumn)
            '   origin column is VALUEINFOCONDPARAM of EMAATTBER
            _EMAATTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("EMAATTBER_VALUEINFOCONDPARAM", columnssource.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_EMAATTBER_VALUEINFOCONDPARAMColumn)
            '   origin column is VALUEDB of EMAATTBER
            _EMAATTBER_VALUEDBColumn = New ModelColumn(Of String, String)("EMAATTBER_VALUEDB", columnssource.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_EMAATTBER_VALUEDBColumn)
        End Sub
        ''' <summary>
        ''' Returns the column built in CreateColumns; the row properties cast this value, so it
        ''' must not be replaced with a different column type.
        ''' </summary>
        Public ReadOnly Property EMAATTBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _EMAATTBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property EMAATTBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _EMAATTBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property EMAATTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _EMAATTBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property EMAATTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _EMAATTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property EMAATTBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _EMAATTBER_VALUEDBColumn
            End Get
        End Property
        '-------------------------------------
#End Region
        ''' <summary>
        ''' DirectCast throws InvalidCastException if the inner row is not an EMAATTBERRow, so this
        ''' view only wraps rows of its own table.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New EMAATTBERRowView(Me, DirectCast(innerRow, EMAATTBERTable.EMAATTBERRow))
        End Function
        ''' <summary>
        ''' Must name the same type that NewRow creates, so that the reported row type matches the
        ''' rows actually produced.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(EMAATTBERRowView)
            End Get
        End Property
        '-----------  Automatically generated Row -------------
        Partial Public Class EMAATTBERRowView
            Inherits ModelRowView
            ''' <summary>
            ''' The DisplayName label differs from the property name, so data-bound displays show
            ''' "EMAATTBER_DESC" for this value.
            ''' </summary>
            <System.ComponentModel.DisplayName("EMAATTBER_DESC")> _
            Public Property EMAATTBER_VALUE() As String
                Get
                    ' Casts the owning container to EMAATTBERView to reach its column, then
                    ' narrows the column to ModelColumn(Of String) to match the Get overload; a
                    ' row whose container is another view type throws here.
                    Return [Get](DirectCast(DirectCast(_container, EMAATTBERView).EMAATTBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes through the same column object that the getter reads, so both
                    ' accessors always address one column.
                    [Set](DirectCast(DirectCast(_container, EMAATTBERView).EMAATTBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEFIC")> _
            Public Property EMAATTBER_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, EMAATTBERView).EMAATTBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, EMAATTBERView).EMAATTBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEQMODE")> _
            Public Property EMAATTBER_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, EMAATTBERView).EMAATTBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, EMAATTBERView).EMAATTBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
            Public Property EMAATTBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(DirectCast(_container, EMAATTBERView).EMAATTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, EMAATTBERView).EMAATTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Data-bound displays label this database value plainly "EMAATTBER", not with its
            ''' property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("EMAATTBER")> _
            Public Property EMAATTBER_VALUEDB() As String
                Get
                    ' Follows the same container-and-column casting path as the other getters,
                    ' using the VALUEDB column.
                    Return [Get](DirectCast(DirectCast(_container, EMAATTBERView).EMAATTBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](DirectCast(DirectCast(_container, EMAATTBERView).EMAATTBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class
        '-------------------------------------
    End Class
End Namespace
