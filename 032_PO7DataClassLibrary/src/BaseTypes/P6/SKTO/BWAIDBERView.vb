' Provides a typed table and view for "BWAIDBER" rows, which hang under an SKTO parent as a
' sub-table. The nested BWAIDBERTable registers thirteen field columns: a key, a reference key, an
' Int32 index and ten string fields. It fills each new row's primary key with the row's identifier
' and builds a view whose constructor overload matches the runtime type of the parent row.
' BWAIDBERView wraps that table under the name "SKTO_BWAIDBER", and CreateColumns binds ten view
' columns to the ID and VALUE string columns only. BWAIDBERRowView reads and writes through those
' view columns, so its properties depend on CreateColumns having assigned the column fields first.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.SKTO

    ''' <summary>
    ''' View over a BWAIDBERTable: the nested table holds the stored columns, while this class
    ''' exposes a subset of them as prefixed view columns.
    ''' </summary>
    Public Class BWAIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Tableklasse"


#Region "Tabellenklasse"
        Partial Public Class BWAIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The only column in this table flagged IsPKey; like every string column here it
            ''' defaults to Nothing until InitRow or a caller sets it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Not mapped by the view's CreateColumns, so view rows reach it only through the
            ''' underlying BWAIDBERRow.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' The only non-string column, defaulting to 0 rather than Nothing, and, like PKEY and
            ''' REFPKEY, left out of the view.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' Parentless constructor; Clone relies on it, and being Protected it stays reachable
            ''' from inside the class for that purpose.
            ''' </summary>
            Protected Sub New()
                ' The name "BWAIDBER" is the same key that the view's CreateColumns passes to
                ' _tables to fetch this table.
                MyBase.New("BWAIDBER")
                ' The columns are registered before InitClass runs, so they are already in Columns
                ' when InitClass executes.
                AddColumns()
                Me.InitClass()
            End Sub


            ''' <summary>
            ''' Used when the table belongs to an SKTO parent table, matching the SubTable kind
            ''' reported by TableKind.
            ''' </summary>
            Public Sub New(ByVal parentTable As SKTOView.SKTOTable)
                MyBase.New("BWAIDBER", parentTable)
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Passes a fresh, parentless BWAIDBERTable to InitClone and returns that result typed
            ''' as the base ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BWAIDBERTable)
            End Function

            ''' <summary>
            ''' Adds all thirteen column fields in declaration order. A new column field must also
            ''' be added here, or it never appears in Columns, even though its row property
            ''' compiles.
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
            ''' Chooses the view constructor by the runtime type of parentRow. For example, a
            ''' BWAIDBERTable.BWAIDBERRow misses the SKTO and row-view tests, reaches the fourth
            ''' branch, and yields a view built with that row and parentRelation. With no parent row
            ''' the result covers the whole table and parentRelation is ignored.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    CreateView = New BWAIDBERView(Me)
                ElseIf TypeOf parentRow Is SKTOView.SKTORowView Then
                    ' The DirectCast cannot fail here because it follows the matching TypeOf test;
                    ' it only selects the overload typed for that parent.
                    CreateView = New BWAIDBERView(DirectCast(parentRow, SKTOView.SKTORowView), parentRelation)
                ElseIf TypeOf parentRow Is SKTOView.SKTOTable.SKTORow Then
                    CreateView = New BWAIDBERView(DirectCast(parentRow, SKTOView.SKTOTable.SKTORow), parentRelation)
                ElseIf TypeOf parentRow Is BWAIDBERRowView Then
                    CreateView = New BWAIDBERView(DirectCast(parentRow, BWAIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BWAIDBERTable.BWAIDBERRow Then
                    CreateView = New BWAIDBERView(DirectCast(parentRow, BWAIDBERTable.BWAIDBERRow), parentRelation)
                Else
                    ' Any other parent row type falls through to the base implementation
                    ' unchanged.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the PrimaryKeyColumn, so every row produced by
            ''' NewRow starts with a key equal to its own identifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The new row is bound to this table and keyed by InitRow before the caller sees it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BWAIDBERRow(Me))
            End Function
            ''' <summary>
            ''' Kept consistent with the concrete type that NewRow constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BWAIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a sub-table, in line with the constructor that takes an
            ''' SKTOTable parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.SubTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Each accessor casts _container to BWAIDBERTable and passes that table's
            ''' column field to Get or Set, so a row whose container is another table type throws
            ''' InvalidCastException on first access.
            ''' </summary>
            Public Class BWAIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BWAIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting this overwrites the RowIdentifier-based key that InitRow assigned when
                ''' the row was created.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BWAIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(_container, BWAIDBERTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BWAIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(_container, BWAIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Read and written as Int32, so an unset value reads as the column default of 0,
                ''' not Nothing.
                ''' </summary>
                Public Property IDX() As Int32
                    Get
                        Return Me.Get(Of Int32)(DirectCast(_container, BWAIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Int32)
                        Me.Set(Of Int32)(DirectCast(_container, BWAIDBERTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property ID() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BWAIDBERTable).IDColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(_container, BWAIDBERTable).IDColumn, Value)
                    End Set
                End Property
                Public Property IDFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BWAIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(_container, BWAIDBERTable).IDFICColumn, Value)
                    End Set
                End Property
                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BWAIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(_container, BWAIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BWAIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(_container, BWAIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property IDDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BWAIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(_container, BWAIDBERTable).IDDBColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Inside this setter, Value names the parameter rather than the VALUE property; VB
                ''' is case-insensitive, so the parameter shadows the property name.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BWAIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(_container, BWAIDBERTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BWAIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(_container, BWAIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BWAIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(_container, BWAIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BWAIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(_container, BWAIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Last of the typed row accessors; its view counterpart is shown under the caption
                ''' "BWAIDBER" rather than "VALUEDB".
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BWAIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(_container, BWAIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class
        End Class
#End Region

#End Region

#Region "Column Declaration"

        ''' <summary>
        ''' These fields stay Nothing until CreateColumns assigns them; the public column properties
        ''' and every BWAIDBERRowView accessor read them directly.
        ''' </summary>
        Protected _BWAIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _BWAIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _BWAIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _BWAIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BWAIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _BWAIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _BWAIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BWAIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BWAIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BWAIDBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "View Constructors"

        ''' <summary>
        ''' View over the whole table with no parent row; CreateView uses this when parentRow is
        ''' Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BWAIDBERTable)
            MyBase.New("SKTO_BWAIDBER", mt)
        End Sub

        ''' <summary>
        ''' All four parent-row overloads pass the same view name and differ only in the static
        ''' parent type. This lets CreateView reach each one after its DirectCast.
        ''' </summary>
        Public Sub New(ByVal parentRow As SKTOView.SKTORowView, ByVal relation As ModelRelation)
            MyBase.New("SKTO_BWAIDBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As SKTOView.SKTOTable.SKTORow, ByVal relation As ModelRelation)
            MyBase.New("SKTO_BWAIDBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BWAIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("SKTO_BWAIDBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BWAIDBERTable.BWAIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("SKTO_BWAIDBER", parentRow, relation)
        End Sub

#End Region

        Protected Overrides Sub CreateColumns()
            ' The table is fetched by the key "BWAIDBER". The DirectCast throws
            ' InvalidCastException if that entry holds some other ModelTable type.
            Dim mt As BWAIDBERTable = DirectCast(MyBase._tables("BWAIDBER"), BWAIDBERTable)

            ' For example, "BWAIDBER_ID" is bound to mt.IDColumn, so BWAIDBERRowView.BWAIDBER_ID
            ' reads and writes through this column.
            _BWAIDBER_IDColumn = New ModelColumn(Of String, String)("BWAIDBER_ID", mt.IDColumn)
            Columns.Add(_BWAIDBER_IDColumn)
            _BWAIDBER_IDFICColumn = New ModelColumn(Of String, String)("BWAIDBER_IDFIC", mt.IDFICColumn)
            Columns.Add(_BWAIDBER_IDFICColumn)
            _BWAIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BWAIDBER_IDQMODE", mt.IDQMODEColumn)
            Columns.Add(_BWAIDBER_IDQMODEColumn)
            _BWAIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BWAIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn)
            Columns.Add(_BWAIDBER_IDINFOCONDPARAMColumn)
            _BWAIDBER_IDDBColumn = New ModelColumn(Of String, String)("BWAIDBER_IDDB", mt.IDDBColumn)
            Columns.Add(_BWAIDBER_IDDBColumn)
            _BWAIDBER_VALUEColumn = New ModelColumn(Of String, String)("BWAIDBER_VALUE", mt.VALUEColumn)
            Columns.Add(_BWAIDBER_VALUEColumn)
            _BWAIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BWAIDBER_VALUEFIC", mt.VALUEFICColumn)
            Columns.Add(_BWAIDBER_VALUEFICColumn)
            _BWAIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BWAIDBER_VALUEQMODE", mt.VALUEQMODEColumn)
            Columns.Add(_BWAIDBER_VALUEQMODEColumn)
            _BWAIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BWAIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
            Columns.Add(_BWAIDBER_VALUEINFOCONDPARAMColumn)
            _BWAIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BWAIDBER_VALUEDB", mt.VALUEDBColumn)
            Columns.Add(_BWAIDBER_VALUEDBColumn)
        End Sub

#Region "Column Properties"
        ''' <summary>
        ''' Like the other column properties below, this returns Nothing if read before
        ''' CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property BWAIDBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _BWAIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property BWAIDBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _BWAIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property BWAIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _BWAIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BWAIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _BWAIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BWAIDBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _BWAIDBER_IDDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The VALUE column; the row view shows it under the caption "BWAIDBER_DESC" instead of its
        ''' own suffix.
        ''' </summary>
        Public ReadOnly Property BWAIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _BWAIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BWAIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _BWAIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BWAIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _BWAIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BWAIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _BWAIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BWAIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _BWAIDBER_VALUEDBColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Wraps a table row in a row view owned by this view. An innerRow of any type other than
        ''' BWAIDBERRow throws InvalidCastException; Nothing passes the cast as Nothing.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BWAIDBERRowView(Me, DirectCast(innerRow, BWAIDBERTable.BWAIDBERRow))
        End Function

        ''' <summary>
        ''' Matches the wrapper type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BWAIDBERRowView)
            End Get
        End Property

        Partial Public Class BWAIDBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName from System.ComponentModel supplies the caption that binding-aware UI
            ''' shows for the property. Each accessor casts _container to BWAIDBERView and goes
            ''' through the view column that CreateColumns bound to the table's IDColumn.
            ''' </summary>
            <DisplayName("ID")> Public Property BWAIDBER_ID() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes through the view column, not the table column directly, so it needs
                    ' _BWAIDBER_IDColumn to have been set by CreateColumns.
                    Me.Set(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_IDColumn, value)
                End Set
            End Property

            <DisplayName("IDFIC")> Public Property BWAIDBER_IDFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_IDFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Follows the same pattern, bound through BWAIDBER_IDQMODEColumn to the table's
            ''' IDQMODEColumn.
            ''' </summary>
            <DisplayName("IDQMODE")> Public Property BWAIDBER_IDQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <DisplayName("IDINFOCONDPARAM")> Public Property BWAIDBER_IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Bound through the view column to the table's IDDBColumn; its caption matches the
            ''' table column suffix.
            ''' </summary>
            <DisplayName("IDDB")> Public Property BWAIDBER_IDDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Unlike its neighbours, the caption here is "BWAIDBER_DESC", not the field suffix
            ''' "VALUE", so UI labels and property names differ for this field.
            ''' </summary>
            <DisplayName("BWAIDBER_DESC")> Public Property BWAIDBER_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Bound to the table's VALUEFICColumn via the view column created in CreateColumns.
            ''' </summary>
            <DisplayName("VALUEFIC")> Public Property BWAIDBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Bound to the table's VALUEQMODEColumn via BWAIDBER_VALUEQMODEColumn.
            ''' </summary>
            <DisplayName("VALUEQMODE")> Public Property BWAIDBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Bound to the table's VALUEINFOCONDPARAMColumn via its view column.
            ''' </summary>
            <DisplayName("VALUEINFOCONDPARAM")> Public Property BWAIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Captioned "BWAIDBER" rather than "VALUEDB", so a bound UI labels this field with the
            ''' table name.
            ''' </summary>
            <DisplayName("BWAIDBER")> Public Property BWAIDBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Like every setter in this class, it casts _container to BWAIDBERView, so a
                    ' row view placed in another view type throws InvalidCastException here.
                    Me.Set(Of String)(DirectCast(_container, BWAIDBERView).BWAIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class
End Namespace
