' Describes the FICONTEXT table's columns and a typed row class, nested inside the partial
' FICONTEXTView class. Both constructors pass the name "FICONTEXT" to the base, then add the ten
' column fields in a fixed order, then call InitClass. NewRow builds a FICONTEXTRow and passes it
' through InitRow, which copies the row identifier into the primary key column. CreateView picks a
' FICONTEXTView constructor from the runtime type of the parent row. Every row property reads and
' writes through the column fields of its container, so a row only works inside a FICONTEXTTable.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.LFLD
''' <summary>
''' Represents the table definition for LFLD_FICONTEXT with members FICONTEXT
''' </summary>
Partial Public Class FICONTEXTView
#Region "Table definition"
    ''' <summary>
    ''' FICONTEXT: Table of LFLD File descriptor
    ''' </summary>
    ''' <remarks>Defines only the table column structure, no data content</remarks>
    Public Class FICONTEXTTable
        Inherits ObroFen.Data.Specialized.ModelTable
        '-----Generic Part----------

        Protected Sub New()
            ' The parameterless constructor gives the table no parent table; Clone relies on it.
            ' Columns are added before InitClass runs, so InitClass already sees the full column
            ' set.
            MyBase.New("FICONTEXT")
            AddColumns()
            InitClass()
        End Sub
        'ni les datas, ni les relations ne sont initialisees :seulement la structure et les propriétés individuelles des colonnes
        Public Sub New(ByVal parentTable As LFLDView.LFLDTable)
            ' Runs the same two steps as the protected constructor, but attaches the table under
            ' the given parent LFLDTable.
            MyBase.New("FICONTEXT", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy starts from the parameterless constructor, so it has no parent table until
            ' InitClone does its work in the base.
            Return InitClone(New FICONTEXTTable)
        End Function

#Region "Columns definition"
        '-----End of generic part

        Protected Sub AddColumns()
            ' The order of these Add calls fixes the column order of the table, from PKEY first to
            ' VALUE2 last.
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
            ' VALUE1 and VALUE2 are the only columns tagged with a "ColFunction" extended
            ' property, with "GALBETO" and "QMODE" respectively. Each tag is set right after its
            ' column is added.
            Me.VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Me.Columns.Add(VALUE2Column)
            Me.VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
        End Sub
#End Region

#Region "Columns of the table"

        ''' <summary>
        ''' These are instance field initializers, which VB runs right after MyBase.New and before
        ''' the constructor body, so they already exist when AddColumns uses them. Only PKEY is
        ''' flagged IsPKey. The second constructor argument is Nothing for every string column and 0
        ''' for the Integer IDX column.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        Public ReadOnly VALUE1Column As New Generic.ModelColumn(Of String)("VALUE1", Nothing)
        Public ReadOnly VALUE2Column As New Generic.ModelColumn(Of String)("VALUE2", Nothing)
#End Region

        ''' <summary>
        ''' The type tests run in order: a Nothing parent gives a view over this whole table. LFLD
        ''' row views, LFLD rows, FICONTEXT row views and FICONTEXT rows each get a child view tied
        ''' to parentRelation. Any other parent type goes to the base and returns from there
        ''' directly. Each TryCast follows a matching TypeOf test, so it never yields Nothing.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Dim result As ObroFen.Data.ModelView
            If (parentRow Is Nothing) Then
                result = New FICONTEXTView(Me)
            ElseIf TypeOf parentRow Is LFLDView.LFLDRowView Then
                result = New FICONTEXTView(TryCast(parentRow, LFLDView.LFLDRowView), parentRelation)
            ElseIf TypeOf parentRow Is LFLDView.LFLDTable.LFLDRow Then
                result = New FICONTEXTView(TryCast(parentRow, LFLDView.LFLDTable.LFLDRow), parentRelation)
            ElseIf TypeOf parentRow Is FICONTEXTRowView Then
                result = New FICONTEXTView(TryCast(parentRow, FICONTEXTRowView), parentRelation)
            ElseIf TypeOf parentRow Is FICONTEXTTable.FICONTEXTRow Then
                result = New FICONTEXTView(TryCast(parentRow, FICONTEXTTable.FICONTEXTRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
            Return result
        End Function

        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Each new row's key comes from its own RowIdentifier. A row made with New
            ' FICONTEXTRow(Me) rather than through NewRow skips this step and gets no key here.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

#Region "Class row nested type"

        Public Overrides Function NewRow() As ModelRowBase
            ' This is the path for new rows that get their primary key filled in by InitRow.
            Return InitRow(New FICONTEXTRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Matches the concrete type that NewRow creates.
                Return GetType(FICONTEXTRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' The table is marked as a list kind, unlike whatever the base would report.
                Return enumTableKind.List
            End Get
        End Property

        ''' <summary>
        ''' Each property casts _container to FICONTEXTTable to reach the matching column field.
        ''' CType throws InvalidCastException if the row's container is some other table type.
        ''' </summary>
        Public Class FICONTEXTRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As FICONTEXTTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, FICONTEXTTable).PKEYColumn)
                End Get

                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, FICONTEXTTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, FICONTEXTTable).REFPKEYColumn)
                End Get

                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, FICONTEXTTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    ' IDX is the only Integer column; its column was declared with 0 as its second
                    ' argument, where the string columns use Nothing.
                    Return [Get](Of Integer)(CType(_container, FICONTEXTTable).IDXColumn)
                End Get

                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, FICONTEXTTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, FICONTEXTTable).VALUEColumn)
                End Get

                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, FICONTEXTTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, FICONTEXTTable).VALUEFICColumn)
                End Get

                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, FICONTEXTTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, FICONTEXTTable).VALUEQMODEColumn)
                End Get

                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, FICONTEXTTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, FICONTEXTTable).VALUEINFOCONDPARAMColumn)
                End Get

                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, FICONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, FICONTEXTTable).VALUEDBColumn)
                End Get

                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, FICONTEXTTable).VALUEDBColumn, value)
                End Set
            End Property
            Public Property VALUE1 As String
                Get
                    Return [Get](Of String)(CType(_container, FICONTEXTTable).VALUE1Column)
                End Get

                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, FICONTEXTTable).VALUE1Column, value)
                End Set
            End Property
            Public Property VALUE2 As String
                Get
                    Return [Get](Of String)(CType(_container, FICONTEXTTable).VALUE2Column)
                End Get

                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, FICONTEXTTable).VALUE2Column, value)
                End Set
            End Property
        End Class
#End Region
    End Class
#End Region

End Class
End Namespace
