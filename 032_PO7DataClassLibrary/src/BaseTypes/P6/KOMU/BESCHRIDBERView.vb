' Gives typed access to BESCHRIDBER records through a table class and a view class built on the
' ObroFen.Data model types. BESCHRIDBERTable holds thirteen storage columns: the key columns PKEY,
' REFPKEY and IDX plus ten string data columns. It creates BESCHRIDBERRow objects whose properties
' read and write those columns. BESCHRIDBERView, named KOMU_BESCHRIDBER, projects the ten data
' columns under BESCHRIDBER_-prefixed names and wraps each table row in a BESCHRIDBERRowView that
' reads and writes through the projected columns. The table's CreateView chooses a view
' constructor from the runtime type of the parent row, so a view is either rooted at the table or
' tied to a KOMU or BESCHRIDBER parent row through a relation.
Imports ObroFen.Data

Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.KOMU
    Partial Public Class BESCHRIDBERView
        Inherits Specialized.ModelView

        ''' <summary>
        ''' Projected view columns stay Nothing until CreateColumns assigns them, and each one pairs
        ''' a view-level name with a single source column of BESCHRIDBERTable; PKEY, REFPKEY and IDX
        ''' have no counterpart here, so they never appear through the view.
        ''' </summary>
        Protected _BESCHRIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _BESCHRIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _BESCHRIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _BESCHRIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BESCHRIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _BESCHRIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _BESCHRIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BESCHRIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BESCHRIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BESCHRIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view straight over a table, with no parent row and no relation; CreateView uses
        ''' this constructor when it is given no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As BESCHRIDBERTable)
            MyBase.New("KOMU_BESCHRIDBER", mt)
        End Sub

        ''' <summary>
        ''' Builds a view under a KOMU row view; the parent is upcast to ModelRowBase so that all
        ''' four parent-row constructors reach the same base constructor with the same view name,
        ''' and the relation tells the base how child rows link to that parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As KOMUView.KOMURowView, ByVal relation As ModelRelation)
            MyBase.New("KOMU_BESCHRIDBER", DirectCast(parentRow, ModelRowBase), relation)
        End Sub

        ''' <summary>
        ''' Same as the row-view constructor, but rooted at a raw KOMU table row instead of its view
        ''' wrapper.
        ''' </summary>
        Public Sub New(ByVal parentRow As KOMUView.KOMUTable.KOMURow, ByVal relation As ModelRelation)
            MyBase.New("KOMU_BESCHRIDBER", DirectCast(parentRow, ModelRowBase), relation)
        End Sub

        ''' <summary>
        ''' Lets a BESCHRIDBER row act as the parent of another BESCHRIDBER view, for a relation
        ''' that links this table to itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As BESCHRIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("KOMU_BESCHRIDBER", DirectCast(parentRow, ModelRowBase), relation)
        End Sub

        ''' <summary>
        ''' Raw-row form of the self-parented constructor, chosen by CreateView when the parent is a
        ''' BESCHRIDBERRow rather than its row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As BESCHRIDBERTable.BESCHRIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("KOMU_BESCHRIDBER", DirectCast(parentRow, ModelRowBase), relation)
        End Sub

        ''' <summary>
        ''' Creates the projected columns; the base class decides when this runs, and until then
        ''' every column property of the view returns Nothing.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' The lookup key must equal the name the table passes to its base constructor
            ' ("BESCHRIDBER"); if the entry found is not a BESCHRIDBERTable, DirectCast throws
            ' InvalidCastException.
            Dim table As BESCHRIDBERTable = DirectCast(_tables.Value("BESCHRIDBER"), BESCHRIDBERTable)

            ' Each projected column takes its view name with the BESCHRIDBER_ prefix and is bound
            ' to the table column of the same suffix, so BESCHRIDBER_ID reads and writes
            ' table.IDColumn; the order of the Columns.Add calls sets the view's column order.
            _BESCHRIDBER_IDColumn = New ModelColumn(Of String, String)("BESCHRIDBER_ID", table.IDColumn)
            Columns.Add(_BESCHRIDBER_IDColumn)

            _BESCHRIDBER_IDFICColumn = New ModelColumn(Of String, String)("BESCHRIDBER_IDFIC", table.IDFICColumn)
            Columns.Add(_BESCHRIDBER_IDFICColumn)

            _BESCHRIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BESCHRIDBER_IDQMODE", table.IDQMODEColumn)
            Columns.Add(_BESCHRIDBER_IDQMODEColumn)

            _BESCHRIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BESCHRIDBER_IDINFOCONDPARAM", table.IDINFOCONDPARAMColumn)
            Columns.Add(_BESCHRIDBER_IDINFOCONDPARAMColumn)

            _BESCHRIDBER_IDDBColumn = New ModelColumn(Of String, String)("BESCHRIDBER_IDDB", table.IDDBColumn)
            Columns.Add(_BESCHRIDBER_IDDBColumn)

            ' The VALUE group mirrors the ID group one for one: plain, FIC, QMODE, INFOCONDPARAM
            ' and DB.
            _BESCHRIDBER_VALUEColumn = New ModelColumn(Of String, String)("BESCHRIDBER_VALUE", table.VALUEColumn)
            Columns.Add(_BESCHRIDBER_VALUEColumn)

            _BESCHRIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BESCHRIDBER_VALUEFIC", table.VALUEFICColumn)
            Columns.Add(_BESCHRIDBER_VALUEFICColumn)

            _BESCHRIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BESCHRIDBER_VALUEQMODE", table.VALUEQMODEColumn)
            Columns.Add(_BESCHRIDBER_VALUEQMODEColumn)

            _BESCHRIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BESCHRIDBER_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn)
            Columns.Add(_BESCHRIDBER_VALUEINFOCONDPARAMColumn)

            _BESCHRIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BESCHRIDBER_VALUEDB", table.VALUEDBColumn)
            ' Last projected column; any new table column that should show in the view needs its
            ' own field, an assignment and Columns.Add here, and a matching property on the row
            ' view.
            Columns.Add(_BESCHRIDBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Column accessors simply return the fields, so callers that read them before
        ''' CreateColumns has run get Nothing.
        ''' </summary>
        Public ReadOnly Property BESCHRIDBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property BESCHRIDBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property BESCHRIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BESCHRIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BESCHRIDBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property BESCHRIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BESCHRIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BESCHRIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BESCHRIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BESCHRIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a base row in this view's row type; DirectCast throws InvalidCastException unless
        ''' the inner row is a BESCHRIDBERRow, such as one made by BESCHRIDBERTable.NewRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BESCHRIDBERRowView(Me, DirectCast(innerRow, BESCHRIDBERTable.BESCHRIDBERRow))
        End Function

        ''' <summary>
        ''' Reports the wrapper type that NewRow produces, so the base view can describe its rows
        ''' without building one.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BESCHRIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Storage table for BESCHRIDBER rows; its columns are ReadOnly fields, so they can be
        ''' assigned only inside the constructors.
        ''' </summary>
        Public Class BESCHRIDBERTable
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey, and InitRow fills the table's primary key
            ''' column for each new row.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' IDX is the only Integer column and defaults to 0; every other column is a String
            ''' that defaults to Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly IDColumn As ModelColumn(Of String)

            Public ReadOnly IDFICColumn As ModelColumn(Of String)

            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)

            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly IDDBColumn As ModelColumn(Of String)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone; it builds the same columns as the public
            ''' constructor but passes no parent table to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BESCHRIDBER")

                ' Because the fields are ReadOnly, both constructors must repeat the full set of
                ' assignments; a column added to one list and not the other would stay Nothing in
                ' tables built through the other constructor.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

                IDColumn = New ModelColumn(Of String)("ID", Nothing)

                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)

                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)

                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)

                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)

                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)

                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)

                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns must run after every field has been assigned, or Columns.Add would
                ' receive Nothing; InitClass runs last, once the column set is complete.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor that ties the table to its KOMU parent table through the base
            ''' constructor; the column setup below must stay identical to the protected
            ''' constructor's.
            ''' </summary>
            Public Sub New(ByVal parentTable As KOMUView.KOMUTable)
                MyBase.New("BESCHRIDBER", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

                IDColumn = New ModelColumn(Of String)("ID", Nothing)

                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)

                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)

                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)

                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)

                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)

                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)

                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' Same ordering rule as the protected constructor: fill every field, then register
                ' the columns, then call InitClass.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone is built with the parameterless constructor, so it has the full column set
            ''' but no parent table; the base InitClone then handles the rest of the copy.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BESCHRIDBERTable)
            End Function

            ''' <summary>
            ''' Registers the columns in a fixed order, PKEY first and VALUEDB last, which gives the
            ''' table's thirteen-column layout; every field must be non-Nothing before this is
            ''' called.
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
            ''' Returns a view that fits the kind of parent row supplied, testing the parent's
            ''' runtime type against four known row classes in turn.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' With no parent row the relation is ignored and an unfiltered view over this
                ' table is returned.
                If (parentRow Is Nothing) Then
                    Return New BESCHRIDBERView(Me)
                Else
                    ' KOMU parents are tested first in both forms, the row view and then the raw
                    ' table row, and each passes parentRelation on to the matching view
                    ' constructor.
                    If TypeOf parentRow Is KOMUView.KOMURowView Then
                        Return New BESCHRIDBERView(DirectCast(parentRow, KOMUView.KOMURowView), parentRelation)
                    Else
                        If TypeOf parentRow Is KOMUView.KOMUTable.KOMURow Then
                            Return New BESCHRIDBERView(DirectCast(parentRow, KOMUView.KOMUTable.KOMURow), parentRelation)
                        Else
                            ' BESCHRIDBER parents are tested next, again row view before raw row,
                            ' for relations from this table back to itself.
                            If TypeOf parentRow Is BESCHRIDBERView.BESCHRIDBERRowView Then
                                Return New BESCHRIDBERView(DirectCast(parentRow, BESCHRIDBERView.BESCHRIDBERRowView), parentRelation)
                            Else
                                If TypeOf parentRow Is BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow Then
                                    Return New BESCHRIDBERView(DirectCast(parentRow, BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow), parentRelation)
                                End If
                            End If
                        End If
                    End If
                End If

                ' Reached only when the parent row is of a type none of the four checks matched,
                ' for example a row from an unrelated table; the base class then decides which
                ' view to build.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Gives each newly created row its primary key from the row's own RowIdentifier, so
            ''' the key is set before the caller fills any other column.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' This overwrites whatever key the row held, so InitRow belongs only to row
                ' creation, as in NewRow, and not to existing rows.
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Every row from this method is a BESCHRIDBERRow bound to this table, with its key
            ''' already set by InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BESCHRIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports the concrete row class NewRow returns, so the base table can describe its
            ''' rows without building one.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BESCHRIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns a fixed category constant from PatConstants; the same value is returned for
            ''' every instance of this table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.tbl_P1_BASE_CAT
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties read and write through the owning table's column fields
            ''' instead of through column names.
            ''' </summary>
            Public Class BESCHRIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BESCHRIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each accessor casts the row's container to BESCHRIDBERTable to reach the column
                ''' field; a row held by a container of any other type would make the cast throw
                ''' InvalidCastException.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, BESCHRIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BESCHRIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY is only stored here; nothing in this table or its view fills it or reads
                ''' it, and it is absent from the projected view columns.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, BESCHRIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BESCHRIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only integer property, and a new row reads 0 until it is set.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, BESCHRIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, BESCHRIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ID through VALUEDB are the ten data columns that BESCHRIDBERView also projects,
                ''' so a change made here shows through the matching BESCHRIDBER_-prefixed property
                ''' on the row view.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return [Get](DirectCast(_container, BESCHRIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BESCHRIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](DirectCast(_container, BESCHRIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BESCHRIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, BESCHRIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BESCHRIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, BESCHRIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BESCHRIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](DirectCast(_container, BESCHRIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BESCHRIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, BESCHRIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BESCHRIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, BESCHRIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BESCHRIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, BESCHRIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BESCHRIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, BESCHRIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BESCHRIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, BESCHRIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, BESCHRIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class BESCHRIDBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Row view properties go through the view's projected columns rather than the table's
            ''' own columns, and the DisplayName attribute supplies the label that
            ''' component-model-based binding shows for each property.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")>
            Public Property BESCHRIDBER_ID() As String
                Get
                    Return [Get](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDFIC")>
            Public Property BESCHRIDBER_IDFIC() As String
                Get
                    Return [Get](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDQMODE")>
            Public Property BESCHRIDBER_IDQMODE() As String
                Get
                    Return [Get](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
            Public Property BESCHRIDBER_IDINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDDB")>
            Public Property BESCHRIDBER_IDDB() As String
                Get
                    Return [Get](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDDBColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The display label for the VALUE column is BESCHRIDBER_DESC rather than its column
            ''' suffix, so bound displays will not show the name VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("BESCHRIDBER_DESC")>
            Public Property BESCHRIDBER_VALUE() As String
                Get
                    Return [Get](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property BESCHRIDBER_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property BESCHRIDBER_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The INFOCONDPARAM property reads the same underlying table column that
            ''' BESCHRIDBERRow.VALUEINFOCONDPARAM exposes, so both paths see the same value.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property BESCHRIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The VALUEDB column is displayed under the bare label BESCHRIDBER, which differs from
            ''' its property name BESCHRIDBER_VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("BESCHRIDBER")>
            Public Property BESCHRIDBER_VALUEDB() As String
                Get
                    ' As in every property here, DirectCast requires the row's container to be a
                    ' BESCHRIDBERView, and the column field is Nothing if the view's CreateColumns
                    ' has not yet run.
                    Return [Get](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class
End Namespace
