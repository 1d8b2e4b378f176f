' Builds a view over a child table of P5ADRS rows. UIDBEABERView wraps an inner UIDBEABERTable,
' exposes five view columns that each point at a column of that table, and wraps each inner row in
' a UIDBEABERRowView. The table's CreateView picks a view constructor from the runtime type of the
' parent row, or passes the request to the base class. The table's NewRow sends every new row
' through InitRow, which sets the primary key to the row identifier before the row is returned.
' CreateColumns reads the inner table from _tables under the key "UIDBEABER", so the view columns
' exist only after that table is in place.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.ADRS

    ''' <summary>
    ''' Only five of the inner table's eight columns get a view column. PKEY, REFPKEY and IDX have
    ''' none, so row views give no property access to them.
    ''' </summary>
    Public Class UIDBEABERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
        'Views contain ModelColumns of their own.  Do not confuse these with
        'the columns in the related ModelTable. ModelColumn options ReadOnly and Label
        'are only settable here.
        Protected _UIDBEABER_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Each of these fields stays Nothing until CreateColumns assigns it, and the matching
        ''' public property returns that Nothing until then.
        ''' </summary>
        Protected _UIDBEABER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _UIDBEABER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _UIDBEABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _UIDBEABER_VALUEDBColumn As ModelColumn(Of String, String)
#End Region

        ''' <summary>
        ''' Makes a view over the given table with no parent row; CreateView uses this when it is
        ''' given no parent row. Every constructor passes the same view name, "P5ADRS_UIDBEABER".
        ''' </summary>
        Public Sub New(ByVal mt As UIDBEABERView.UIDBEABERTable)
            MyBase.New("P5ADRS_UIDBEABER", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the static type of parentRow. Each passes
        ''' the same view name and the caller's relation on to the base, so CreateView's casts can
        ''' reach each one.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView,
                       ByVal relation As ModelRelation)
            'Script needs duplicate paths below
            '<relation path="P5ADRS/UIDBEABER"/>
            '<relation path="P5ADRS_UIDBEABER"/>
            MyBase.New("P5ADRS_UIDBEABER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow,
                       ByVal relation As ModelRelation)
            'Script needs duplicate paths below
            '<relation path="P5ADRS/UIDBEABER"/>
            '<relation path="P5ADRS_UIDBEABER"/>
            MyBase.New("P5ADRS_UIDBEABER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Here the parent is a UIDBEABER row itself, which nests this table under itself, as the
        ''' UIDBEABER/UIDBEABER relation paths show.
        ''' </summary>
        Public Sub New(ByVal parentRow As UIDBEABERView.UIDBEABERRowView,
                       ByVal relation As ModelRelation)
            'Script needs duplicate paths below
            '<relation path="UIDBEABER/UIDBEABER"/>
            '<relation path="P5ADRS_UIDBEABER/UIDBEABER"/>
            MyBase.New("P5ADRS_UIDBEABER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As UIDBEABERView.UIDBEABERTable.UIDBEABERRow,
                       ByVal relation As ModelRelation)
            'Script needs duplicate paths below
            '<relation path="UIDBEABER/UIDBEABER"/>
            '<relation path="P5ADRS_UIDBEABER/UIDBEABER"/>
            MyBase.New("P5ADRS_UIDBEABER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Each view column is named with a "UIDBEABER_" prefix and bound to the inner table's
        ''' column of the same suffix. For example, "UIDBEABER_VALUEQMODE" is bound to
        ''' innerTable.VALUEQMODEColumn.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' DirectCast throws InvalidCastException if the object stored under "UIDBEABER" is not
            ' a UIDBEABERTable. If it is Nothing, the first column access below fails instead.
            Dim innerTable As UIDBEABERView.UIDBEABERTable = DirectCast(_tables.Value("UIDBEABER"), UIDBEABERView.UIDBEABERTable)
            _UIDBEABER_VALUEColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUE", innerTable.VALUEColumn)
            ' The order of the Add calls sets the order of the view's Columns: VALUE, VALUEFIC,
            ' VALUEQMODE, VALUEINFOCONDPARAM, then VALUEDB.
            Me.Columns.Add(_UIDBEABER_VALUEColumn)
            _UIDBEABER_VALUEFICColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEFIC", innerTable.VALUEFICColumn)
            Me.Columns.Add(_UIDBEABER_VALUEFICColumn)
            _UIDBEABER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEQMODE", innerTable.VALUEQMODEColumn)
            Me.Columns.Add(_UIDBEABER_VALUEQMODEColumn)
            _UIDBEABER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEINFOCONDPARAM", innerTable.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_UIDBEABER_VALUEINFOCONDPARAMColumn)
            _UIDBEABER_VALUEDBColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEDB", innerTable.VALUEDBColumn)
            Me.Columns.Add(_UIDBEABER_VALUEDBColumn)
        End Sub

        'Views hide ModelRows of the related ModelTable from public view.  
        'As a result, primary assessors (Item(), Row()) and real property typed 
        'ModelColumn assessors, which return ModelRows and values from those rows,
        'are not visible in Views.

        'Code in Data Layer modules and the Component Layer must use the ModelRow
        'Get(Of T)(ModelColumn(Of T)) accessor to interact with ModelColumns.

        Public ReadOnly Property UIDBEABER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEABER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEABER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEABER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEDBColumn
            End Get
        End Property

        'Views use the following declaration, with the row type being the outer
        'row type.
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The cast throws if the inner row is not a UIDBEABERRow. UIDBEABERTable.NewRow always
            ' builds that type, so rows that come from it pass.
            Return New UIDBEABERView.UIDBEABERRowView(Me, DirectCast(innerRow, UIDBEABERView.UIDBEABERTable.UIDBEABERRow))
        End Function

        'Views must return their own row type name here so that the
        'Add() and NewRow methods below return the correct type
        '(outer type in this case).
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' This must match the type built by NewRow(innerRow) above, or rows from Add() and
                ' NewRow would not be of the declared type.
                Return GetType(UIDBEABERView.UIDBEABERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the eight stored columns, with PKEY flagged as the primary key. The column fields
        ''' are ReadOnly, so they are created once in a constructor and never replaced.
        ''' </summary>
        Public Class UIDBEABERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            'In ModelTables, ModelColumns are public immutable objects, but have
            'no options set.
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Used only by Clone: it sets the table name but links no parent table.
            ''' </summary>
            Protected Sub New()
                'Called by Clone()
                MyBase.New("UIDBEABER")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                ' AddColumns must come after the eight assignments above, because it adds these
                ' fields. If it ran earlier, it would add Nothing in place of each column.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Links the table to a parent P5ADRS table. The column setup is the same as in the
            ''' protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
                MyBase.New("UIDBEABER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone gets eight new column objects of its own rather than this table's objects.
            ''' This method itself moves no rows into it, only the expressions and extended
            ''' properties below.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                'Need the result to have the right Type to access the specialized
                'columns, but we don't want to invoke the logic that populates that table.
                'Must call this non-default constructor that avoids the fill logic.
                Dim cloned As ObroFen.Data.ModelTable = New UIDBEABERView.UIDBEABERTable()
                Me.Expressions.CopyTo(cloned.Expressions)
                Me.ExtendedProperties.CopyTo(cloned.ExtendedProperties)
                Return cloned
            End Function

            ''' <summary>
            ''' Adds the columns in a fixed order: PKEY, REFPKEY, IDX, then the five value columns.
            ''' The eight fields must already be assigned when this runs.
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
            ''' The tests run in order and TypeOf also matches derived types, so the first branch
            ''' that fits wins. For example, a P5ADRSRowView parent reaches the P5ADRSRowView
            ''' constructor, which gets parentRelation unchanged.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row, the view covers the whole table.
                If parentRow Is Nothing Then
                    Return New UIDBEABERView(Me)
                End If
                If TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
                    Return New UIDBEABERView(DirectCast(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                End If
                If TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                    Return New UIDBEABERView(DirectCast(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                End If
                If TypeOf parentRow Is UIDBEABERView.UIDBEABERRowView Then
                    Return New UIDBEABERView(DirectCast(parentRow, UIDBEABERView.UIDBEABERRowView), parentRelation)
                End If
                If TypeOf parentRow Is UIDBEABERView.UIDBEABERTable.UIDBEABERRow Then
                    Return New UIDBEABERView(DirectCast(parentRow, UIDBEABERView.UIDBEABERTable.UIDBEABERRow), parentRelation)
                End If
                ' Any other parent row type, including one no branch above knows, goes to the base
                ' implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Sets the primary key of a new row to its own RowIdentifier, so no row leaves NewRow
            ''' without a key. For example, a row whose RowIdentifier is "R1" gets "R1" as its key
            ''' value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is created bound to this table, which the row's typed properties need
                ' when they cast _container.
                Return InitRow(New UIDBEABERView.UIDBEABERTable.UIDBEABERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports the fixed table kind UIDBEABER from PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.UIDBEABER
                End Get
            End Property

            ''' <summary>
            ''' Each typed property casts _container to UIDBEABERTable to find its column, then
            ''' reads or writes through Get(Of T) or Set(Of T). A row whose container is not a
            ''' UIDBEABERTable throws InvalidCastException on any property access.
            ''' </summary>
            Public Class UIDBEABERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As UIDBEABERView.UIDBEABERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UIDBEABERView.UIDBEABERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, UIDBEABERView.UIDBEABERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UIDBEABERView.UIDBEABERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, UIDBEABERView.UIDBEABERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer column, so it uses Get(Of Integer) and Set(Of Integer)
                ''' rather than the String forms used by the other properties.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, UIDBEABERView.UIDBEABERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, UIDBEABERView.UIDBEABERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UIDBEABERView.UIDBEABERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, UIDBEABERView.UIDBEABERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UIDBEABERView.UIDBEABERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, UIDBEABERView.UIDBEABERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UIDBEABERView.UIDBEABERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, UIDBEABERView.UIDBEABERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UIDBEABERView.UIDBEABERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, UIDBEABERView.UIDBEABERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UIDBEABERView.UIDBEABERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, UIDBEABERView.UIDBEABERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class UIDBEABERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Row view properties go through the view's columns, not the inner table's columns,
            ''' casting _container to UIDBEABERView. The DisplayName does not always follow the
            ''' property name: UIDBEABER_VALUE is shown as "UIDBEABER_DESC".
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("UIDBEABER_DESC")> _
            Public Property UIDBEABER_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display names of these three properties drop the "UIDBEABER_" prefix of the
            ''' property names.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("VALUEFIC")> _
            Public Property UIDBEABER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEFICColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("VALUEQMODE")> _
            Public Property UIDBEABER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEQMODEColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
            Public Property UIDBEABER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' UIDBEABER_VALUEDB is shown under the plain table name "UIDBEABER", so its display
            ''' name differs from both the property name and the column name.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("UIDBEABER")> _
            Public Property UIDBEABER_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, UIDBEABERView).UIDBEABER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
