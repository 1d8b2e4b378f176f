' Describes a detail table named SEKTBER and a view over it. SEKTBERTable declares eight columns:
' PKEY is the primary key, then REFPKEY, an integer IDX, and five string value columns. Each new
' row gets its key from its RowIdentifier. SEKTBERView exposes only the five value columns, under
' SEKTBER_-prefixed names, by wrapping the table's columns, and wraps every inner row in a
' SEKTBERRowView. The table's CreateView picks the view constructor that matches the runtime type
' of the parent row. CreateColumns finds the table under the key "SEKTBER", the same name the
' table passes to its base constructor.
Imports System.ComponentModel
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Schema
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PatConstants

Namespace BaseTypes.P6.GEBO
    Partial Public Class SEKTBERView


        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These five fields are assigned in CreateColumns, each to a view column that wraps the
        ''' table column of the same suffix. Until CreateColumns has run they are Nothing, and so
        ''' are the properties that return them.
        ''' </summary>
        Protected _SEKTBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _SEKTBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _SEKTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _SEKTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _SEKTBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view with no parent row. CreateView uses this overload when it is given no
        ''' parent row.
        ''' </summary>
        Public Sub New(ByVal mt As SEKTBERTable)
            MyBase.New("GEBO_SEKTBER", mt)
        End Sub ' New

        ''' <summary>
        ''' This overload and the next three all use the view name "GEBO_SEKTBER" and differ only in
        ''' the kind of parent row. CreateView chooses between them by the parent row's runtime
        ''' type.
        ''' </summary>
        Public Sub New(ByVal parentRow As GEBOView.GEBORowView, ByVal relation As ModelRelation)
            MyBase.New("GEBO_SEKTBER", parentRow, relation)
        End Sub ' New

        Public Sub New(ByVal parentRow As GEBOView.GEBOTable.GEBORow, ByVal relation As ModelRelation)
            MyBase.New("GEBO_SEKTBER", parentRow, relation)
        End Sub ' New

        ''' <summary>
        ''' A SEKTBER row can itself be the parent, so one SEKTBER view can be nested under a row of
        ''' another SEKTBER view.
        ''' </summary>
        Public Sub New(ByVal parentRow As SEKTBERRowView, ByVal relation As ModelRelation)
            MyBase.New("GEBO_SEKTBER", parentRow, relation)
        End Sub ' New

        Public Sub New(ByVal parentRow As SEKTBERTable.SEKTBERRow, ByVal relation As ModelRelation)
            MyBase.New("GEBO_SEKTBER", parentRow, relation)
        End Sub ' New

        ''' <summary>
        ''' CType throws InvalidCastException if the "SEKTBER" entry is not a SEKTBERTable. PKEY,
        ''' REFPKEY and IDX get no view column, so rows of this view can reach only the five value
        ''' columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim t As SEKTBERTable = CType(_tables.Value("SEKTBER"), SEKTBERTable)

            ' Each view column takes its public name, the table column it reads through, and
            ' Nothing as its third argument.
            _SEKTBER_VALUEColumn = New ModelColumn(Of String, String)("SEKTBER_VALUE", t.VALUEColumn, Nothing)
            Columns.Add(_SEKTBER_VALUEColumn)
            _SEKTBER_VALUEFICColumn = New ModelColumn(Of String, String)("SEKTBER_VALUEFIC", t.VALUEFICColumn, Nothing)
            Columns.Add(_SEKTBER_VALUEFICColumn)
            _SEKTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SEKTBER_VALUEQMODE", t.VALUEQMODEColumn, Nothing)
            Columns.Add(_SEKTBER_VALUEQMODEColumn)
            _SEKTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SEKTBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(_SEKTBER_VALUEINFOCONDPARAMColumn)
            _SEKTBER_VALUEDBColumn = New ModelColumn(Of String, String)("SEKTBER_VALUEDB", t.VALUEDBColumn, Nothing)
            Columns.Add(_SEKTBER_VALUEDBColumn)
        End Sub ' CreateColumns


 
        ''' <summary>
        ''' This property and the four after it return the fields set in CreateColumns. Each returns
        ''' Nothing if read before that call.
        ''' </summary>
        Public ReadOnly Property SEKTBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _SEKTBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property SEKTBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _SEKTBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property SEKTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _SEKTBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property SEKTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _SEKTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property SEKTBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _SEKTBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException for any inner row that is not a SEKTBERRow, so
        ''' only rows of this table can be wrapped.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New SEKTBERRowView(Me, DirectCast(innerRow, SEKTBERTable.SEKTBERRow))
        End Function ' NewRow

        ''' <summary>
        ''' Reports the same type that NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(SEKTBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' The schema holds the strings PKEY, REFPKEY and the five value columns, all defaulting to
        ''' Nothing, plus IDX, an integer defaulting to 0. TableKind reports the table as a Detail
        ''' table.
        ''' </summary>
        Public Class SEKTBERTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column fields are ReadOnly and set only in the two constructors. Both
            ''' constructors build the same eight columns, so a table made by Clone has the same
            ''' schema as one made with a parent.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Used only by Clone. It builds the table without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SEKTBER")

                ' PKEY is the only column marked IsPKey.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns must come after all eight fields are assigned; called earlier, it
                ' would add Nothing in place of the columns not yet created.
                AddColumns()
                InitClass()
            End Sub ' New

            ''' <summary>
            ''' Same column setup as the parameterless constructor, but the table name and the
            ''' parent GEBO table go to the base constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
                MyBase.New("SEKTBER", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                InitClass()
            End Sub ' New

            ''' <summary>
            ''' The fresh table comes from the protected parameterless constructor, so it is built
            ''' without the parent table that the public constructor takes. It is then handed to
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New SEKTBERTable())
            End Function ' Clone

            ''' <summary>
            ''' Adds all eight columns, in declaration order with PKEY first.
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
            End Sub ' AddColumns

            ''' <summary>
            ''' The parent row's runtime type picks the constructor. For example, a GEBORowView
            ''' parent goes to the GEBORowView overload together with parentRelation, and Nothing
            ''' gives a view with no parent. Any type not listed falls through to the base
            ''' CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New SEKTBERView(Me)
                ElseIf TypeOf parentRow Is GEBOView.GEBORowView Then
                    Return New SEKTBERView(DirectCast(parentRow, GEBOView.GEBORowView), parentRelation)
                ElseIf TypeOf parentRow Is GEBOView.GEBOTable.GEBORow Then
                    Return New SEKTBERView(DirectCast(parentRow, GEBOView.GEBOTable.GEBORow), parentRelation)
                ElseIf TypeOf parentRow Is SEKTBERRowView Then
                    Return New SEKTBERView(DirectCast(parentRow, SEKTBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is SEKTBERTable.SEKTBERRow Then
                    Return New SEKTBERView(DirectCast(parentRow, SEKTBERTable.SEKTBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function ' CreateView

            ''' <summary>
            ''' Writes the row's RowIdentifier into the column the base reports as PrimaryKeyColumn.
            ''' DirectCast throws if the row is not a ModelRowBase.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
                Return result
            End Function ' InitRow

            ''' <summary>
            ''' Every row made here passes through InitRow, so it holds its key before it is
            ''' returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SEKTBERRow(Me))
            End Function ' NewRow

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(SEKTBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Always Detail for this table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Detail
                End Get
            End Property

            ''' <summary>
            ''' Each property casts _container to SEKTBERTable and reads or writes the matching
            ''' column. The cast throws InvalidCastException if the row's container is not a
            ''' SEKTBERTable.
            ''' </summary>
            Public Class SEKTBERRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As SEKTBERTable)
                    MyBase.New(table)
                End Sub ' New

                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, SEKTBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SEKTBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, SEKTBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SEKTBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only non-string field. A new row holds 0 here, the default given to
                ''' IDXColumn.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, SEKTBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, SEKTBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, SEKTBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SEKTBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, SEKTBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SEKTBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, SEKTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SEKTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, SEKTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SEKTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, SEKTBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SEKTBERTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class ' SEKTBERRow

        End Class ' SEKTBERTable

        Partial Public Class SEKTBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' These properties go through the view's wrapping columns, not the table's, so the
            ''' cast needs a SEKTBERView container whose CreateColumns has run. The DisplayName here
            ''' is "SEKTBER_DESC", which differs from the property name, so binding that reads
            ''' System.ComponentModel display names shows that label.
            ''' </summary>
            <DisplayName("SEKTBER_DESC")>
            Public Property SEKTBER_VALUE() As String
                Get
                    Return [Get](DirectCast(_container, SEKTBERView).SEKTBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, SEKTBERView).SEKTBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEFIC")>
            Public Property SEKTBER_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, SEKTBERView).SEKTBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, SEKTBERView).SEKTBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property SEKTBER_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, SEKTBERView).SEKTBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, SEKTBERView).SEKTBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property SEKTBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, SEKTBERView).SEKTBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, SEKTBERView).SEKTBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name is "SEKTBER" even though the property reads the VALUEDB column.
            ''' </summary>
            <DisplayName("SEKTBER")>
            Public Property SEKTBER_VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, SEKTBERView).SEKTBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, SEKTBERView).SEKTBER_VALUEDBColumn, value)
                End Set
            End Property
        End Class ' SEKTBERRowView
    End Class ' SEKTBERView

End Namespace
