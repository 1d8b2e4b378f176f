' Defines a typed view over the MUFUIDBER table, together with the table and row classes that back
' it. MUFUIDBERTable declares thirteen columns. It creates MUFUIDBERRow objects whose key is
' filled from the row identifier, and its CreateView picks a MUFUIDBERView constructor by the
' runtime type of the parent row. MUFUIDBERView is built under the name "P5ADRS_MUFUIDBER". In
' CreateColumns it maps ten of the table's string columns to its own prefixed columns, and it
' wraps each inner row in a MUFUIDBERRowView. Row-view properties reach values through the owning
' view's column fields, so CreateColumns must have set those fields before any row view is read or
' written.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports System.ComponentModel

Namespace BaseTypes.PW.ADRS

    ''' <summary>
    ''' MUFUIDBER.
    ''' </summary>
    Partial Public Class MUFUIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Builds a view over the whole table with no parent row; CreateView uses this overload
        ''' when it receives no parent row. All five constructors pass the same view name, so root
        ''' views and child views of this table share that name.
        ''' </summary>
        Public Sub New(ByVal mt As MUFUIDBERTable)
            MyBase.New("P5ADRS_MUFUIDBER", mt)
        End Sub

        ''' <summary>
        ''' Builds a child view scoped to a P5ADRS row view through the given relation; the
        ''' filtering by that relation is left to the base constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New("P5ADRS_MUFUIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the overload above but takes the underlying P5ADRS table row instead of its row
        ''' view, so callers holding either form can build a child view.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ModelRelation)
            MyBase.New("P5ADRS_MUFUIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Lets a MUFUIDBER row view act as the parent of another MUFUIDBER view, so the relation
        ''' passed in can link this table to itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As MUFUIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("P5ADRS_MUFUIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same self-parenting case as above, taking the underlying MUFUIDBER table row instead of
        ''' its row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As MUFUIDBERTable.MUFUIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("P5ADRS_MUFUIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates all columns used by MUFUIDBER.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Fetches the table under the key "MUFUIDBER" and casts it; the CType throws an
            ' InvalidCastException if that entry is not a MUFUIDBERTable.
            Dim t As MUFUIDBERTable = CType(_tables.Value("MUFUIDBER"), MUFUIDBERTable)
            ' Each view column wraps the matching table column under a name prefixed with
            ' MUFUIDBER_, and the third argument is Nothing for all ten. PKEY, REFPKEY and IDX get
            ' no view column, so they cannot be reached through this view or its row views.
            _MUFUIDBER_IDColumn = New ModelColumn(Of String, String)("MUFUIDBER_ID", t.IDColumn, Nothing)
            ' Adding each column right after creating it keeps the view's column order the same as
            ' the table's order for these ten, with the five ID columns before the five VALUE
            ' columns.
            Columns.Add(_MUFUIDBER_IDColumn)
            _MUFUIDBER_IDFICColumn = New ModelColumn(Of String, String)("MUFUIDBER_IDFIC", t.IDFICColumn, Nothing)
            Columns.Add(_MUFUIDBER_IDFICColumn)
            _MUFUIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("MUFUIDBER_IDQMODE", t.IDQMODEColumn, Nothing)
            Columns.Add(_MUFUIDBER_IDQMODEColumn)
            _MUFUIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MUFUIDBER_IDINFOCONDPARAM", t.IDINFOCONDPARAMColumn, Nothing)
            Columns.Add(_MUFUIDBER_IDINFOCONDPARAMColumn)
            _MUFUIDBER_IDDBColumn = New ModelColumn(Of String, String)("MUFUIDBER_IDDB", t.IDDBColumn, Nothing)
            Columns.Add(_MUFUIDBER_IDDBColumn)
            _MUFUIDBER_VALUEColumn = New ModelColumn(Of String, String)("MUFUIDBER_VALUE", t.VALUEColumn, Nothing)
            Columns.Add(_MUFUIDBER_VALUEColumn)
            _MUFUIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("MUFUIDBER_VALUEFIC", t.VALUEFICColumn, Nothing)
            Columns.Add(_MUFUIDBER_VALUEFICColumn)
            _MUFUIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("MUFUIDBER_VALUEQMODE", t.VALUEQMODEColumn, Nothing)
            Columns.Add(_MUFUIDBER_VALUEQMODEColumn)
            _MUFUIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MUFUIDBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(_MUFUIDBER_VALUEINFOCONDPARAMColumn)
            ' VALUEDB is the last mapped column. A new view column needs a field, a property, a
            ' pair of lines here and a row-view property; without all of them the row view has no
            ' accessor for it.
            _MUFUIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("MUFUIDBER_VALUEDB", t.VALUEDBColumn, Nothing)
            Columns.Add(_MUFUIDBER_VALUEDBColumn)

        End Sub 'CreateColumns

        ''' <summary>
        ''' These fields stay Nothing until CreateColumns runs. Being Protected, they can be reached
        ''' directly by subclasses and by other parts of this partial class.
        ''' </summary>
        Protected _MUFUIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _MUFUIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The row views call these accessors on every get and set rather than caching the column.
        ''' Replacing a field after rows exist therefore changes which column those rows read.
        ''' </summary>
        Public ReadOnly Property MUFUIDBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_IDColumn
            End Get
        End Property
        Public ReadOnly Property MUFUIDBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_IDFICColumn
            End Get
        End Property
        Public ReadOnly Property MUFUIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_IDQMODEColumn
            End Get
        End Property
        Public ReadOnly Property MUFUIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property MUFUIDBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_IDDBColumn
            End Get
        End Property
        Public ReadOnly Property MUFUIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property MUFUIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property MUFUIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property MUFUIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property MUFUIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _MUFUIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Called by the base view to wrap an inner table row. The CType throws an
        ''' InvalidCastException unless the row is a MUFUIDBERRow, which is the type
        ''' MUFUIDBERTable.NewRow creates.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New MUFUIDBERRowView(Me, CType(innerRow, MUFUIDBERTable.MUFUIDBERRow))
        End Function

        ''' <summary>
        ''' Reports the row-view type, which matches what NewRow above returns; change the two
        ''' together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(MUFUIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' View based on a row of MUFUIDBERView.
        ''' </summary>
        Partial Public Class MUFUIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Every property in this class casts _container to MUFUIDBERView on each access and
            ''' reads or writes through that view's column. Here the column maps to the table's ID
            ''' column, and the DisplayName is the label that ComponentModel-based binding shows.
            ''' </summary>
            <DisplayName("ID")> _
            Public Property MUFUIDBER_ID() As String
                Get
                    Return Me.Get(CType(_container, MUFUIDBERView).MUFUIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MUFUIDBERView).MUFUIDBER_IDColumn, value)
                End Set
            End Property

            <DisplayName("IDFIC")> _
            Public Property MUFUIDBER_IDFIC() As String
                Get
                    Return Me.Get(CType(_container, MUFUIDBERView).MUFUIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MUFUIDBERView).MUFUIDBER_IDFICColumn, value)
                End Set
            End Property

            <DisplayName("IDQMODE")> _
            Public Property MUFUIDBER_IDQMODE() As String
                Get
                    Return Me.Get(CType(_container, MUFUIDBERView).MUFUIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MUFUIDBERView).MUFUIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <DisplayName("IDINFOCONDPARAM")> _
            Public Property MUFUIDBER_IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, MUFUIDBERView).MUFUIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MUFUIDBERView).MUFUIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("IDDB")> _
            Public Property MUFUIDBER_IDDB() As String
                Get
                    Return Me.Get(CType(_container, MUFUIDBERView).MUFUIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MUFUIDBERView).MUFUIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display label here is MUFUIDBER_DESC rather than VALUE, so grids and property
            ''' editors that honour DisplayName show that label for this column.
            ''' </summary>
            <DisplayName("MUFUIDBER_DESC")> _
            Public Property MUFUIDBER_VALUE() As String
                Get
                    Return Me.Get(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEFIC")> _
            Public Property MUFUIDBER_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")> _
            Public Property MUFUIDBER_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")> _
            Public Property MUFUIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This column is labelled MUFUIDBER, so in a bound UI it is VALUEDB, not ID, that
            ''' carries the table's name as its heading.
            ''' </summary>
            <DisplayName("MUFUIDBER")> _
            Public Property MUFUIDBER_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MUFUIDBERView).MUFUIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

        ''' <summary>
        ''' A class defining columns of table "MUFUIDBER".
        ''' </summary>
        Public Class MUFUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Columns are plain typed fields created together with the table object. AddColumns is
            ''' what registers them with the base table, and its order sets the column order.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY")
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the only non-string column of the table, and its row property is Integer.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Builds a table with no parent table; Clone relies on this constructor. Both
            ''' constructors run the same three steps in the same order: flag PKEY as key, register
            ''' the columns, then call InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MUFUIDBER")
                PKEYColumn.IsPKey = True
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table as a child of a P5ADRS table; the parent is passed only to the base
            ''' constructor, and the rest matches the parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
                MyBase.New("MUFUIDBER", parentTable)
                PKEYColumn.IsPKey = True
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Makes a copy of the table's definition only. The new table comes from the
            ''' parameterless constructor, so it has no parent table, and it receives this table's
            ''' expressions and extended properties; this method copies no rows.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim newTable As ObroFen.Data.ModelTable = New MUFUIDBERTable()
                Expressions.CopyTo(newTable.Expressions)

                ExtendedProperties.CopyTo(newTable.ExtendedProperties)
                Return newTable
            End Function

            ''' <summary>
            ''' Registers all thirteen declared columns with the base table, key first. A column
            ''' declared above but not added here is not part of the table.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Picks the view constructor from the runtime type of parentRow; the checks run top to
            ''' bottom and the first match wins. For example, a P5ADRSRowView parent yields a child
            ''' view over that row through parentRelation, while Nothing yields a view of the whole
            ''' table and parentRelation is ignored.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New MUFUIDBERView(Me)
                ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
                    Return New MUFUIDBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                    Return New MUFUIDBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is MUFUIDBERRowView Then
                    Return New MUFUIDBERView(CType(parentRow, MUFUIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is MUFUIDBERRow Then
                    Return New MUFUIDBERView(CType(parentRow, MUFUIDBERRow), parentRelation)
                Else
                    ' Any other parent type is handed to the base implementation rather than
                    ' raising an error here.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            ''' <summary>
            ''' Runs on every row that NewRow creates, so callers get a row whose key already holds
            ''' its identifier and needs no separate key assignment. PKEYColumn is the only column
            ''' flagged IsPKey in this class.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                'The Table_key is equivalent to the RowIdentifier.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Creates a typed row bound to this table and passes it through InitRow before
            ''' returning it; skipping InitRow would leave the key unset.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MUFUIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must match the type that NewRow creates, or code relying on RowType would expect the
            ''' wrong class.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(MUFUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Always returns ADRSTable, whether or not the table was built with a parent table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ADRSTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties cast _container to MUFUIDBERTable on each access and read
            ''' or write the matching table column. Unlike the row view, it also exposes PKEY,
            ''' REFPKEY and IDX.
            ''' </summary>
            Public Class MUFUIDBERRow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' The parameter type limits the owning table to a MUFUIDBERTable, which is the
                ''' type the property casts below expect.
                ''' </summary>
                Public Sub New(ByVal table As MUFUIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' When the row comes from NewRow, InitRow has already set PKEY to the row
                ''' identifier; setting it afterwards replaces that value.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, MUFUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, MUFUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, MUFUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, MUFUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Uses the Integer form of Set, making this the only non-string accessor in this
                ''' class.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, MUFUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, MUFUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return Me.Get(CType(_container, MUFUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, MUFUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return Me.Get(CType(_container, MUFUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, MUFUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(CType(_container, MUFUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, MUFUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, MUFUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, MUFUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return Me.Get(CType(_container, MUFUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, MUFUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' In the view this column appears as MUFUIDBER_VALUE, labelled MUFUIDBER_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, MUFUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.Set(Of String)(CType(_container, MUFUIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, MUFUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, MUFUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, MUFUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, MUFUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, MUFUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, MUFUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last accessor; each table column declared above has a property here, in
                ''' declaration order.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, MUFUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, MUFUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
