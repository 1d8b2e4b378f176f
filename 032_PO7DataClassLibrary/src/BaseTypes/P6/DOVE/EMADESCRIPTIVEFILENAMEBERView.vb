' Exposes one child table of the DOVE model as a typed, string-only view, and defines the table
' and its row type. EMADESCRIPTIVEFILENAMEBERTable owns thirteen storage columns and builds rows
' whose key is filled from the row identifier. EMADESCRIPTIVEFILENAMEBERView wraps that table and
' maps ten of those columns onto view columns named with an EMADESCRIPTIVEFILENAMEBER_ prefix. The
' table's CreateView picks a view constructor from the runtime type of the parent row, and the
' view's NewRow wraps each inner table row in an EMADESCRIPTIVEFILENAMEBERRowView. Both row
' classes reach their columns by casting their container back to the owning class, so a row only
' works inside the container type it was made for.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView
Imports PatConstants

Namespace BaseTypes.P6.DOVE
Partial Public Class EMADESCRIPTIVEFILENAMEBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Public constructor, destructor"
    ''' <summary>
    ''' Builds a top-level view straight over a table, with no parent row or relation. Every
    ''' constructor passes the same view name "DOVE_EMADESCRIPTIVEFILENAMEBER", so the name does not
    ''' tell which constructor was used.
    ''' </summary>
    Public Sub New(ByVal mt As EMADESCRIPTIVEFILENAMEBERTable)
        MyBase.New("DOVE_EMADESCRIPTIVEFILENAMEBER", mt)
    End Sub
    ''' <summary>
    ''' Builds a view bound to a parent DOVE row view through the given relation. The table's
    ''' CreateView chooses this overload when the parent row is a DOVERowView.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOVERowView, ByVal relation As ModelRelation)
        MyBase.New("DOVE_EMADESCRIPTIVEFILENAMEBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the previous overload, but for a raw DOVETable.DOVERow parent instead of its view
    ''' wrapper.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOVETable.DOVERow, ByVal relation As ModelRelation)
        MyBase.New("DOVE_EMADESCRIPTIVEFILENAMEBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Accepts a row of this same view as parent, so a relation can link this table to itself.
    ''' CreateView routes EMADESCRIPTIVEFILENAMEBERRowView parents here.
    ''' </summary>
    Public Sub New(ByVal parentRow As EMADESCRIPTIVEFILENAMEBERRowView, ByVal relation As ModelRelation)
        MyBase.New("DOVE_EMADESCRIPTIVEFILENAMEBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Self-relation overload for a raw table row of this type rather than a row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow, ByVal relation As ModelRelation)
        MyBase.New("DOVE_EMADESCRIPTIVEFILENAMEBER", parentRow, relation)
    End Sub
#End Region

#Region "Columns Management"
    ''' <summary>
    ''' Creates the ten view columns, each pointing at the table column with the matching suffix.
    ''' PKEY, REFPKEY and IDX are left out, so they cannot be reached through the view's typed
    ''' properties. The order of the Columns.Add calls sets the view's column order.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The table is fetched by the key "EMADESCRIPTIVEFILENAMEBER", the same name the table
        ' passes to its base constructor. The CType throws InvalidCastException if the entry under
        ' that key is some other ModelTable type.
        Dim table As EMADESCRIPTIVEFILENAMEBERTable = CType(_tables.Value("EMADESCRIPTIVEFILENAMEBER"), EMADESCRIPTIVEFILENAMEBERTable)
        ' Both type arguments are String and the two trailing arguments are Nothing, so the column
        ' carries table values through as strings. For example, the table's "ID" column appears in
        ' the view as "EMADESCRIPTIVEFILENAMEBER_ID".
        _EMADESCRIPTIVEFILENAMEBER_IDColumn = New ModelColumn(Of String, String)("EMADESCRIPTIVEFILENAMEBER_ID", table.IDColumn, Nothing, Nothing)
        Columns.Add(_EMADESCRIPTIVEFILENAMEBER_IDColumn)
        _EMADESCRIPTIVEFILENAMEBER_IDFICColumn = New ModelColumn(Of String, String)("EMADESCRIPTIVEFILENAMEBER_IDFIC", table.IDFICColumn, Nothing, Nothing)
        Columns.Add(_EMADESCRIPTIVEFILENAMEBER_IDFICColumn)
        _EMADESCRIPTIVEFILENAMEBER_IDQMODEColumn = New ModelColumn(Of String, String)("EMADESCRIPTIVEFILENAMEBER_IDQMODE", table.IDQMODEColumn, Nothing, Nothing)
        Columns.Add(_EMADESCRIPTIVEFILENAMEBER_IDQMODEColumn)
        _EMADESCRIPTIVEFILENAMEBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("EMADESCRIPTIVEFILENAMEBER_IDINFOCONDPARAM", table.IDINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_EMADESCRIPTIVEFILENAMEBER_IDINFOCONDPARAMColumn)
        _EMADESCRIPTIVEFILENAMEBER_IDDBColumn = New ModelColumn(Of String, String)("EMADESCRIPTIVEFILENAMEBER_IDDB", table.IDDBColumn, Nothing, Nothing)
        Columns.Add(_EMADESCRIPTIVEFILENAMEBER_IDDBColumn)
        ' VALUE and the four columns after it mirror the five ID columns above one for one (plain,
        ' FIC, QMODE, INFOCONDPARAM, DB), giving two parallel groups of five.
        _EMADESCRIPTIVEFILENAMEBER_VALUEColumn = New ModelColumn(Of String, String)("EMADESCRIPTIVEFILENAMEBER_VALUE", table.VALUEColumn, Nothing, Nothing)
        Columns.Add(_EMADESCRIPTIVEFILENAMEBER_VALUEColumn)
        _EMADESCRIPTIVEFILENAMEBER_VALUEFICColumn = New ModelColumn(Of String, String)("EMADESCRIPTIVEFILENAMEBER_VALUEFIC", table.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_EMADESCRIPTIVEFILENAMEBER_VALUEFICColumn)
        _EMADESCRIPTIVEFILENAMEBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("EMADESCRIPTIVEFILENAMEBER_VALUEQMODE", table.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_EMADESCRIPTIVEFILENAMEBER_VALUEQMODEColumn)
        _EMADESCRIPTIVEFILENAMEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("EMADESCRIPTIVEFILENAMEBER_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_EMADESCRIPTIVEFILENAMEBER_VALUEINFOCONDPARAMColumn)
        ' The row view properties read these fields through the public column properties. A field
        ' left unassigned here would make [Get] and [Set] receive Nothing for that column.
        _EMADESCRIPTIVEFILENAMEBER_VALUEDBColumn = New ModelColumn(Of String, String)("EMADESCRIPTIVEFILENAMEBER_VALUEDB", table.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_EMADESCRIPTIVEFILENAMEBER_VALUEDBColumn)
    End Sub
#End Region

#Region "Public columns"
    ''' <summary>
    ''' Protected rather than private, so a derived view's own CreateColumns override can assign
    ''' them. They hold Nothing until CreateColumns runs.
    ''' </summary>
    Protected _EMADESCRIPTIVEFILENAMEBER_IDColumn As ModelColumn(Of String, String)
    Protected _EMADESCRIPTIVEFILENAMEBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _EMADESCRIPTIVEFILENAMEBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _EMADESCRIPTIVEFILENAMEBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _EMADESCRIPTIVEFILENAMEBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _EMADESCRIPTIVEFILENAMEBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _EMADESCRIPTIVEFILENAMEBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _EMADESCRIPTIVEFILENAMEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _EMADESCRIPTIVEFILENAMEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _EMADESCRIPTIVEFILENAMEBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Read-only accessors that the row view properties use to find the column to read or write.
    ''' Each returns whatever CreateColumns last stored in its field.
    ''' </summary>
    Public ReadOnly Property EMADESCRIPTIVEFILENAMEBER_IDColumn() As ModelColumn(Of String, String)
        Get
            Return _EMADESCRIPTIVEFILENAMEBER_IDColumn
        End Get
    End Property
    Public ReadOnly Property EMADESCRIPTIVEFILENAMEBER_IDFICColumn() As ModelColumn(Of String, String)
        Get
            Return _EMADESCRIPTIVEFILENAMEBER_IDFICColumn
        End Get
    End Property
    Public ReadOnly Property EMADESCRIPTIVEFILENAMEBER_IDQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _EMADESCRIPTIVEFILENAMEBER_IDQMODEColumn
        End Get
    End Property
    Public ReadOnly Property EMADESCRIPTIVEFILENAMEBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _EMADESCRIPTIVEFILENAMEBER_IDINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property EMADESCRIPTIVEFILENAMEBER_IDDBColumn() As ModelColumn(Of String, String)
        Get
            Return _EMADESCRIPTIVEFILENAMEBER_IDDBColumn
        End Get
    End Property
    Public ReadOnly Property EMADESCRIPTIVEFILENAMEBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _EMADESCRIPTIVEFILENAMEBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property EMADESCRIPTIVEFILENAMEBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _EMADESCRIPTIVEFILENAMEBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property EMADESCRIPTIVEFILENAMEBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _EMADESCRIPTIVEFILENAMEBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property EMADESCRIPTIVEFILENAMEBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _EMADESCRIPTIVEFILENAMEBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property EMADESCRIPTIVEFILENAMEBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _EMADESCRIPTIVEFILENAMEBER_VALUEDBColumn
        End Get
    End Property
#End Region

#Region "Rows Management"
    Partial Public Class EMADESCRIPTIVEFILENAMEBERRowView
        Inherits ModelRowView


        ''' <summary>
        ''' DisplayName sets the label shown by property grids and data-binding tools. Most labels
        ''' drop the EMADESCRIPTIVEFILENAMEBER_ prefix, but VALUE and VALUEDB use other labels,
        ''' noted below.
        ''' </summary>
        <DisplayName("ID")>
        Public Property EMADESCRIPTIVEFILENAMEBER_ID() As String
            Get
                ' The getter casts the row's container to this view type to find its column. The
                ' row view therefore only works when its container is an
                ' EMADESCRIPTIVEFILENAMEBERView; otherwise the cast throws InvalidCastException.
                Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_IDColumn)
            End Get
            Set(value As String)
                ' The setter passes the same view column the getter uses, so reading and writing
                ' one property always address one column. Each property below follows this same
                ' pattern.
                [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_IDColumn, value)
            End Set
        End Property

        <DisplayName("IDFIC")>
        Public Property EMADESCRIPTIVEFILENAMEBER_IDFIC() As String
            Get
                Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_IDFICColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_IDFICColumn, value)
            End Set
        End Property

        <DisplayName("IDQMODE")>
        Public Property EMADESCRIPTIVEFILENAMEBER_IDQMODE() As String
            Get
                Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_IDQMODEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_IDQMODEColumn, value)
            End Set
        End Property

        <DisplayName("IDINFOCONDPARAM")>
        Public Property EMADESCRIPTIVEFILENAMEBER_IDINFOCONDPARAM() As String
            Get
                Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("IDDB")>
        Public Property EMADESCRIPTIVEFILENAMEBER_IDDB() As String
            Get
                Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_IDDBColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This property is labelled "EMADESCRIPTIVEFILENAMEBER_DESC" rather than "VALUE", so a UI
        ''' bound to the view shows that caption for the VALUE column.
        ''' </summary>
        <DisplayName("EMADESCRIPTIVEFILENAMEBER_DESC")>
        Public Property EMADESCRIPTIVEFILENAMEBER_VALUE() As String
            Get
                Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_VALUEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("VALUEFIC")>
        Public Property EMADESCRIPTIVEFILENAMEBER_VALUEFIC() As String
            Get
                Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("VALUEQMODE")>
        Public Property EMADESCRIPTIVEFILENAMEBER_VALUEQMODE() As String
            Get
                Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("VALUEINFOCONDPARAM")>
        Public Property EMADESCRIPTIVEFILENAMEBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB is labelled with the bare name "EMADESCRIPTIVEFILENAMEBER", not "VALUEDB". Code
        ''' that looks up properties by display name must use that label.
        ''' </summary>
        <DisplayName("EMADESCRIPTIVEFILENAMEBER")>
        Public Property EMADESCRIPTIVEFILENAMEBER_VALUEDB() As String
            Get
                Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERView).EMADESCRIPTIVEFILENAMEBER_VALUEDBColumn, value)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Wraps an inner table row in a typed row view owned by this view. The cast requires the inner
    ''' row to be an EMADESCRIPTIVEFILENAMEBERRow, which is the type
    ''' EMADESCRIPTIVEFILENAMEBERTable.NewRow builds.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New EMADESCRIPTIVEFILENAMEBERRowView(Me, CType(innerRow, EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow))
    End Function

    ''' <summary>
    ''' Reports the row view class, so generic code can know the type NewRow returns without making
    ''' a row.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(EMADESCRIPTIVEFILENAMEBERRowView)
        End Get
    End Property


#End Region

#Region "ModelTable"
    ''' <summary>
    ''' Stores PKEY, REFPKEY and IDX ahead of the ten string columns the view exposes. Each column
    ''' is a ReadOnly field, so the column objects a table starts with stay fixed for its lifetime.
    ''' </summary>
    Public Class EMADESCRIPTIVEFILENAMEBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column here flagged IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the only non-string column. It is an Integer, and its second constructor argument
        ''' is 0 where the string columns pass Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Used by Clone. It registers the columns and calls InitClass in the same order as the
        ''' public constructor, but passes no parent table. In VB, field initializers run right
        ''' after MyBase.New, so the column fields already exist when AddColumns runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("EMADESCRIPTIVEFILENAMEBER")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Attaches the table under a DOVE parent table. Both constructors keep the same order,
        ''' AddColumns then InitClass, so both paths build the same column set.
        ''' </summary>
        Public Sub New(ByVal parentTable As DOVEView.DOVETable)
            MyBase.New("EMADESCRIPTIVEFILENAMEBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Makes a fresh table through the protected constructor, so the clone starts with its own
        ''' column objects and no parent table. It then hands that table to InitClone and returns
        ''' InitClone's result.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New EMADESCRIPTIVEFILENAMEBERTable())
        End Function

        ''' <summary>
        ''' Registers the column fields. The order here is the table's column order, with PKEY,
        ''' REFPKEY and IDX placed ahead of the ten data columns.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(IDColumn)
            Me.Columns.Add(IDFICColumn)
            Me.Columns.Add(IDQMODEColumn)
            Me.Columns.Add(IDINFOCONDPARAMColumn)
            Me.Columns.Add(IDDBColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Picks a view constructor from the runtime type of parentRow. No parent gives a top-level
        ''' view, and each of the four known row types gets its own overload. Any other type falls
        ''' through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' Nothing means there is no parent row, so parentRelation is not passed on and the
            ' table-only constructor is used.
            If parentRow Is Nothing Then Return New EMADESCRIPTIVEFILENAMEBERView(Me)
            ' Example: a DOVERowView parent matches here and goes to the DOVERowView overload. A
            ' raw DOVETable.DOVERow fails this test and matches the next line instead.
            If TypeOf parentRow Is DOVERowView Then Return New EMADESCRIPTIVEFILENAMEBERView(CType(parentRow, DOVERowView), parentRelation)
            If TypeOf parentRow Is DOVETable.DOVERow Then Return New EMADESCRIPTIVEFILENAMEBERView(CType(parentRow, DOVETable.DOVERow), parentRelation)
            If TypeOf parentRow Is EMADESCRIPTIVEFILENAMEBERRowView Then Return New EMADESCRIPTIVEFILENAMEBERView(CType(parentRow, EMADESCRIPTIVEFILENAMEBERRowView), parentRelation)
            If TypeOf parentRow Is EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow Then Return New EMADESCRIPTIVEFILENAMEBERView(CType(parentRow, EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow), parentRelation)
            ' Reached for any parent row not of the four types above, such as a row view of some
            ' other model view.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Writes the row's RowIdentifier into the primary key column and returns the same row
        ''' object. Each new row therefore starts with a key without the caller setting one.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Builds the row against this table and runs InitRow before handing it back, so rows from
        ''' this method always have their key filled.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New EMADESCRIPTIVEFILENAMEBERRow(Me))
        End Function
        ''' <summary>
        ''' Tells generic code that rows of this table are EMADESCRIPTIVEFILENAMEBERRow, matching
        ''' what NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(EMADESCRIPTIVEFILENAMEBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Marks this table as enumTableKind.InsertUpdate for any code that branches on table kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.InsertUpdate
            End Get
        End Property

        ''' <summary>
        ''' Typed row of the table. Each property casts the row's container to
        ''' EMADESCRIPTIVEFILENAMEBERTable to reach the column field, so the row must belong to that
        ''' table type.
        ''' </summary>
        Public Class EMADESCRIPTIVEFILENAMEBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As EMADESCRIPTIVEFILENAMEBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Rows made by NewRow already have a key here from InitRow, so setting PKEY afterwards
            ''' replaces that generated value.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer-typed, unlike the other properties, to match the Of Integer column IDX.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID() As String
                Get
                    Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The property is named VALUE and its setter parameter is also named value. VB is
            ''' case-insensitive, so inside the setter value refers to the parameter, not to this
            ''' property.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last column in the AddColumns order. It is read and written like the others, through
            ''' the table's VALUEDBColumn field.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, EMADESCRIPTIVEFILENAMEBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class

#End Region


End Class
End Namespace
