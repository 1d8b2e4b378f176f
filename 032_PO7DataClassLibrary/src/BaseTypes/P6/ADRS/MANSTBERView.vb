' Gives a typed view over list rows that hang under ADRS data. MANSTBERTable stores eight columns:
' a key, a parent reference, an index and five string values. MANSTBERView re-exposes only the
' five string values as view columns, and CreateColumns maps each one onto its table column.
' NewRow wraps each table row in a MANSTBERRowView, whose properties read and write through those
' view columns. MANSTBERTable.CreateView picks the matching view constructor from the runtime type
' of the parent row. Every view constructor passes the same view name "ADRS_MANSTBER" to the base.
Imports System.ComponentModel

Imports ObroFen

Imports patConstants

Namespace BaseTypes.P6.ADRS
Public Class MANSTBERView
    Inherits Data.Specialized.ModelView

    ''' <summary>
    ''' These view columns stay Nothing until CreateColumns assigns them, so the column properties
    ''' below return Nothing before that call.
    ''' </summary>
    Protected _MANSTBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _MANSTBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _MANSTBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _MANSTBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _MANSTBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view over a table with no parent row; CreateView uses it when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As MANSTBERTable)
        MyBase.New("ADRS_MANSTBER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the parameter type, and each hands the row
    ''' and relation to the base unchanged; the separate typed overloads let CreateView choose one
    ''' by runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As Data.ModelRelation)
        MyBase.New("ADRS_MANSTBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As Data.ModelRelation)
        MyBase.New("ADRS_MANSTBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A MANSTBER row or row view can itself act as a parent, so the view accepts its own row types
    ''' too.
    ''' </summary>
    Public Sub New(ByVal parentRow As MANSTBERRowView, ByVal relation As Data.ModelRelation)
        MyBase.New("ADRS_MANSTBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As MANSTBERTable.MANSTBERRow, ByVal relation As Data.ModelRelation)
        MyBase.New("ADRS_MANSTBER", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Looks up the table stored under the key "MANSTBER" in the base's _tables and casts it with
    ''' CType, which throws InvalidCastException if that entry is not a MANSTBERTable.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        Dim manstber As MANSTBERTable = CType(Me._tables.Value("MANSTBER"), MANSTBERTable)

        ' Each view column takes a "MANSTBER_" prefixed name and the matching table column; the
        ' add order sets the view's column order. PKEY, REFPKEY and IDX get no view column, so
        ' they are reachable only through MANSTBERRow.
        Me._MANSTBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("MANSTBER_VALUE", manstber.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(_MANSTBER_VALUEColumn)

        Me._MANSTBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("MANSTBER_VALUEFIC", manstber.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_MANSTBER_VALUEFICColumn)

        Me._MANSTBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("MANSTBER_VALUEQMODE", manstber.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_MANSTBER_VALUEQMODEColumn)

        Me._MANSTBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("MANSTBER_VALUEINFOCONDPARAM", manstber.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_MANSTBER_VALUEINFOCONDPARAMColumn)

        Me._MANSTBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("MANSTBER_VALUEDB", manstber.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_MANSTBER_VALUEDBColumn)
    End Sub

    Public ReadOnly Property MANSTBER_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MANSTBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property MANSTBER_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MANSTBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property MANSTBER_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MANSTBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property MANSTBER_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MANSTBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property MANSTBER_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MANSTBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps an inner table row for this view; the cast requires the row to be a MANSTBERRow and
    ''' throws otherwise.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
        Return New MANSTBERRowView(Me, CType(innerRow, MANSTBERView.MANSTBERTable.MANSTBERRow))
    End Function

    ''' <summary>
    ''' Matches the type that NewRow above creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(MANSTBERRowView)
        End Get
    End Property


    Public Class MANSTBERTable
        Inherits Data.Specialized.ModelTable

        ''' <summary>
        ''' VB runs these field initializers after MyBase.New and before the rest of each
        ''' constructor body, so the columns already exist when AddColumns adds them. Only PKEY is
        ''' flagged as the primary key.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#Disable Warning BC40300
        ''' <summary>
        ''' Protected parameterless constructor, reached from Clone; it follows the same base call,
        ''' AddColumns and InitClass order as the public constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("MANSTBER")
            AddColumns()
            InitClass()
        End Sub
#Enable Warning BC40300

        ''' <summary>
        ''' Ties the table to a parent ADRS table, then adds its columns in the same order as the
        ''' parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
            MyBase.New("MANSTBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

#Disable Warning BC40300
        ''' <summary>
        ''' Clone builds a fresh table through the protected constructor, so the copy has its own
        ''' column objects, and then passes it to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
#Enable Warning BC40300
            Return InitClone(New MANSTBERTable)
        End Function

        ''' <summary>
        ''' The add order fixes the table's column order: PKEY, REFPKEY, IDX, then the five value
        ''' columns in the order they are declared.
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
        End Sub

        ''' <summary>
        ''' Chooses a view constructor from the runtime type of parentRow. Nothing gives an
        ''' unparented view, and the four known row types each get their typed overload. Any other
        ''' parent type falls through to the base implementation. Each TryCast follows a TypeOf test
        ''' on the same type, so it never yields Nothing.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
            If parentRow Is Nothing Then
                Return New MANSTBERView(Me)
            ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                Return New MANSTBERView(TryCast(parentRow, ADRSView.ADRSRowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                Return New MANSTBERView(TryCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
            ElseIf TypeOf parentRow Is MANSTBERView.MANSTBERRowView Then
                Return New MANSTBERView(TryCast(parentRow, MANSTBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is MANSTBERView.MANSTBERTable.MANSTBERRow Then
                Return New MANSTBERView(TryCast(parentRow, MANSTBERTable.MANSTBERRow), parentRelation)
            End If

            ' Reached only when parentRow is non-null and none of the four types matched.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Copies the row's RowIdentifier into the primary key column, so each row starts with PKEY
        ''' equal to its identifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
            result.item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row created here passes through InitRow, so a new MANSTBERRow has its key set
        ''' before it is returned.
        ''' </summary>
        Public Overloads Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New MANSTBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(MANSTBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports this table as a list-kind table to code that checks TableKind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As patConstants.enumTableKind
            Get
                Return patConstants.enumTableKind.List
            End Get
        End Property

        ''' <summary>
        ''' Typed row over MANSTBERTable. Each property casts _container to MANSTBERTable to find
        ''' its column, so the row must belong to a MANSTBERTable or the cast throws.
        ''' </summary>
        Public Class MANSTBERRow
            Inherits Data.ModelRow

            Public Sub New(ByVal table As MANSTBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' PKEY is set by InitRow when the row is created; setting it here replaces that value.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, MANSTBERView.MANSTBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, MANSTBERView.MANSTBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY has no matching view column, so only code holding the table row can read or
            ''' change it.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, MANSTBERView.MANSTBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, MANSTBERView.MANSTBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is the only integer column; it is read and written through Get(Of Integer) and
            ''' Set(Of Integer), and it has no view column either.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, MANSTBERView.MANSTBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, MANSTBERView.MANSTBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE through VALUEDB are the five stored columns that MANSTBERView maps to its
            ''' prefixed view columns.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, MANSTBERView.MANSTBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, MANSTBERView.MANSTBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, MANSTBERView.MANSTBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, MANSTBERView.MANSTBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, MANSTBERView.MANSTBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, MANSTBERView.MANSTBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, MANSTBERView.MANSTBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, MANSTBERView.MANSTBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, MANSTBERView.MANSTBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, MANSTBERView.MANSTBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class MANSTBERRowView
        Inherits Data.ModelRowView

        ''' <summary>
        ''' The row view resolves each column through the MANSTBERView that holds it, so writes go
        ''' through the view column, which is mapped to the table column. The DisplayName
        ''' attributes, read through System.ComponentModel, do not always match the property names:
        ''' MANSTBER_VALUE is labelled "MANSTBER_DESC".
        ''' </summary>
        <System.ComponentModel.DisplayName("MANSTBER_DESC")> _
        Public Property MANSTBER_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, MANSTBERView).MANSTBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, MANSTBERView).MANSTBER_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The label drops the "MANSTBER_" prefix that the property name carries.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUEFIC")> _
        Public Property MANSTBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, MANSTBERView).MANSTBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, MANSTBERView).MANSTBER_VALUEFICColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Like the other accessors, this casts _container to MANSTBERView and throws if the row
        ''' view sits in another view type.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUEQMODE")> _
        Public Property MANSTBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, MANSTBERView).MANSTBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, MANSTBERView).MANSTBER_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes the view column that CreateColumns mapped to VALUEINFOCONDPARAMColumn
        ''' of the table.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
        Public Property MANSTBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, MANSTBERView).MANSTBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, MANSTBERView).MANSTBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' MANSTBER_VALUEDB is labelled with the bare name "MANSTBER", which differs from both its
        ''' property name and its column name.
        ''' </summary>
        <System.ComponentModel.DisplayName("MANSTBER")> _
        Public Property MANSTBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, MANSTBERView).MANSTBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, MANSTBERView).MANSTBER_VALUEDBColumn, value)
            End Set
        End Property


    End Class

End Class
End Namespace
