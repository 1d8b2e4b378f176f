' Defines a typed table with thirteen columns, a typed row for it, a view over that table and a
' typed row for the view. The view, named "FIPA_PERSFKTIDBER", exposes ten of the table's string
' columns under names prefixed with "PERSFKTIDBER_"; the table's PKEY, REFPKEY and IDX columns
' stay reachable only through the table row. The table's CreateView picks one of the view's
' constructors from the runtime type of the parent row. The view's CreateColumns finds the table
' under the key "PERSFKTIDBER" and wraps each exposed table column in a view column. Both row
' classes read and write values by casting their _container to the owning table or view and
' passing one of its column fields to the base Get and Set.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.FIPA

    ''' <summary>
    ''' The view does not store values of its own. Each view column is built on a table column in
    ''' CreateColumns, and NewRow wraps each inner table row in a PERSFKTIDBERRowView.
    ''' </summary>
    Public Class PERSFKTIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These ten fields are assigned only in CreateColumns. Until that has run they are
        ''' Nothing, and so are the public Column properties and any row view property that passes
        ''' them to Get or Set.
        ''' </summary>
        Protected _PERSFKTIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _PERSFKTIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _PERSFKTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _PERSFKTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PERSFKTIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _PERSFKTIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _PERSFKTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PERSFKTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PERSFKTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PERSFKTIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view straight over a table, with no parent row or relation. The table's
        ''' CreateView uses this constructor when it gets no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As PERSFKTIDBERTable)
            MyBase.New("FIPA_PERSFKTIDBER", mt)
        End Sub

        ''' <summary>
        ''' Each constructor that takes a parent row passes the same view name, "FIPA_PERSFKTIDBER",
        ''' with the row and relation to the base class. The five constructors differ only in the
        ''' parent type they accept.
        ''' </summary>
        Public Sub New(ByVal parentRow As FIPAView.FIPARowView, ByVal relation As ModelRelation)
            MyBase.New("FIPA_PERSFKTIDBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FIPAView.FIPATable.FIPARow, ByVal relation As ModelRelation)
            MyBase.New("FIPA_PERSFKTIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' With a parent of this file's own row view type, one PERSFKTIDBER view can hang under
        ''' another PERSFKTIDBER row through the given relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As PERSFKTIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("FIPA_PERSFKTIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Parent given as a raw table row rather than a row view. CreateView reaches this
        ''' constructor only after the three checks above it fail to match.
        ''' </summary>
        Public Sub New(ByVal parentRow As PERSFKTIDBERTable.PERSFKTIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("FIPA_PERSFKTIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' The key "PERSFKTIDBER" matches the name the table passes to its base constructor.
        ''' DirectCast throws InvalidCastException if the entry under that key is not a
        ''' PERSFKTIDBERTable. PKEY, REFPKEY and IDX get no view column, so row views cannot reach
        ''' them.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mt As PERSFKTIDBERTable = DirectCast(_tables.Value("PERSFKTIDBER"), PERSFKTIDBERTable)
            ' Each view column takes the table column name with the prefix added. For example,
            ' "ID" on the table becomes "PERSFKTIDBER_ID" here, and the row view reads it through
            ' the PERSFKTIDBER_ID property.
            _PERSFKTIDBER_IDColumn = New ModelColumn(Of String, String)("PERSFKTIDBER_ID", mt.IDColumn)
            ' Each field is added to Columns right after it is built, so the view's Columns list
            ' follows the order of these lines: the ID columns first, then the VALUE columns.
            Columns.Add(_PERSFKTIDBER_IDColumn)
            _PERSFKTIDBER_IDFICColumn = New ModelColumn(Of String, String)("PERSFKTIDBER_IDFIC", mt.IDFICColumn)
            Columns.Add(_PERSFKTIDBER_IDFICColumn)
            _PERSFKTIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("PERSFKTIDBER_IDQMODE", mt.IDQMODEColumn)
            Columns.Add(_PERSFKTIDBER_IDQMODEColumn)
            _PERSFKTIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PERSFKTIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn)
            Columns.Add(_PERSFKTIDBER_IDINFOCONDPARAMColumn)
            _PERSFKTIDBER_IDDBColumn = New ModelColumn(Of String, String)("PERSFKTIDBER_IDDB", mt.IDDBColumn)
            Columns.Add(_PERSFKTIDBER_IDDBColumn)
            ' The VALUE columns mirror the ID columns one for one: plain, FIC, QMODE,
            ' INFOCONDPARAM, DB.
            _PERSFKTIDBER_VALUEColumn = New ModelColumn(Of String, String)("PERSFKTIDBER_VALUE", mt.VALUEColumn)
            Columns.Add(_PERSFKTIDBER_VALUEColumn)
            _PERSFKTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("PERSFKTIDBER_VALUEFIC", mt.VALUEFICColumn)
            Columns.Add(_PERSFKTIDBER_VALUEFICColumn)
            _PERSFKTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PERSFKTIDBER_VALUEQMODE", mt.VALUEQMODEColumn)
            Columns.Add(_PERSFKTIDBER_VALUEQMODEColumn)
            _PERSFKTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PERSFKTIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
            Columns.Add(_PERSFKTIDBER_VALUEINFOCONDPARAMColumn)
            _PERSFKTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("PERSFKTIDBER_VALUEDB", mt.VALUEDBColumn)
            Columns.Add(_PERSFKTIDBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Each Column property below only returns the field set in CreateColumns. The row view
        ''' properties call these getters on every Get and Set.
        ''' </summary>
        Public ReadOnly Property PERSFKTIDBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _PERSFKTIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property PERSFKTIDBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _PERSFKTIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property PERSFKTIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _PERSFKTIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property PERSFKTIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _PERSFKTIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property PERSFKTIDBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _PERSFKTIDBER_IDDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The VALUE column accessors follow the same pattern as the ID ones above.
        ''' </summary>
        Public ReadOnly Property PERSFKTIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _PERSFKTIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property PERSFKTIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _PERSFKTIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property PERSFKTIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _PERSFKTIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property PERSFKTIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _PERSFKTIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property PERSFKTIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _PERSFKTIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The inner row must be a PERSFKTIDBERRow, or DirectCast throws InvalidCastException. Rows
        ''' made by PERSFKTIDBERTable.NewRow meet this.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New PERSFKTIDBERRowView(Me, DirectCast(innerRow, PERSFKTIDBERTable.PERSFKTIDBERRow))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow builds, so callers that check RowType match the rows
        ''' the view actually hands out.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(PERSFKTIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' The table that holds the stored values. The view above reads it through CreateColumns,
        ''' and its CreateView builds that view.
        ''' </summary>
        Public Class PERSFKTIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These column fields are ReadOnly, so only the constructors can assign them. Each
            ''' constructor sets all thirteen before AddColumns registers them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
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
            ''' This constructor builds the table with no parent table. Only Clone in this file
            ''' calls it, since it is Protected.
            ''' </summary>
            Protected Sub New()
                MyBase.New("PERSFKTIDBER")
                ' PKEY is the only column flagged IsPKey. InitRow later writes each new row's
                ' RowIdentifier through PrimaryKeyColumn.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX is the only non-string column and defaults to 0. Every other column defaults
                ' to Nothing.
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
                ' AddColumns must run after every field above is assigned, or Columns.Add would
                ' receive Nothing. InitClass is called only once the columns are registered.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This constructor repeats the parameterless one's column setup, adding only the
            ''' parent table. A new column has to be created in both constructors and also added in
            ''' AddColumns.
            ''' </summary>
            Public Sub New(ByVal parentTable As FIPAView.FIPATable)
                MyBase.New("PERSFKTIDBER", parentTable)
                ' These column assignments are the same as in the parameterless constructor, line
                ' for line.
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
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone starts from an empty table built by the protected constructor, so no parent
            ''' table is given, and hands it to InitClone to fill.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New PERSFKTIDBERTable())
            End Function

            ''' <summary>
            ''' Registers all thirteen columns in declaration order: PKEY first, then REFPKEY and
            ''' IDX, then the ID and VALUE groups.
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
            ''' Chooses a view constructor from the runtime type of parentRow, testing the types in
            ''' the order shown. A null parent gives a view over this table alone, and
            ''' parentRelation is then ignored. For example, a FIPARowView parent goes to the second
            ''' constructor along with parentRelation. A type matching none of the four checks falls
            ''' through to the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New PERSFKTIDBERView(Me)
                End If
                ' Row views are tested before raw rows within each family: FIPA first, then this
                ' table's own types.
                If TypeOf parentRow Is FIPAView.FIPARowView Then
                    Return New PERSFKTIDBERView(DirectCast(parentRow, FIPAView.FIPARowView), parentRelation)
                End If
                If TypeOf parentRow Is FIPAView.FIPATable.FIPARow Then
                    Return New PERSFKTIDBERView(DirectCast(parentRow, FIPAView.FIPATable.FIPARow), parentRelation)
                End If
                ' This handles a parent that is itself a row from this file, the same self-parent
                ' case the view's fourth constructor supports.
                If TypeOf parentRow Is PERSFKTIDBERView.PERSFKTIDBERRowView Then
                    Return New PERSFKTIDBERView(DirectCast(parentRow, PERSFKTIDBERView.PERSFKTIDBERRowView), parentRelation)
                End If
                If TypeOf parentRow Is PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow Then
                    Return New PERSFKTIDBERView(DirectCast(parentRow, PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow), parentRelation)
                End If
                ' This is reached only when parentRow is not Nothing and is none of the four known
                ' types.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column, so each row from NewRow
            ''' has its key set before it is returned.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a typed row bound to this table and runs it through InitRow, so the caller
            ''' gets a row whose key is already filled.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PERSFKTIDBERTable.PERSFKTIDBERRow(Me))
            End Function

            ''' <summary>
            ''' RowType reports the same type that NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(PERSFKTIDBERTable.PERSFKTIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as the datadef kind in PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.datadef
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one table row. Each property casts _container to PERSFKTIDBERTable
            ''' and passes the matching column field to Get or Set. A row held by any other
            ''' container type throws InvalidCastException on first access.
            ''' </summary>
            Public Class PERSFKTIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As PERSFKTIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY can be set directly here, although InitRow has already filled it from
                ''' RowIdentifier.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, PERSFKTIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PERSFKTIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, PERSFKTIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PERSFKTIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the one Integer property. Its column defaults to 0 rather than Nothing.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, PERSFKTIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, PERSFKTIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The string properties from here down follow PKEY's pattern, one per table
                ''' column.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return [Get](DirectCast(_container, PERSFKTIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PERSFKTIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](DirectCast(_container, PERSFKTIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PERSFKTIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](DirectCast(_container, PERSFKTIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PERSFKTIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, PERSFKTIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PERSFKTIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](DirectCast(_container, PERSFKTIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PERSFKTIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The setter's parameter is named value, the same as this property's name. In the
                ''' Set block, value refers to the parameter.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, PERSFKTIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PERSFKTIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, PERSFKTIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PERSFKTIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, PERSFKTIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PERSFKTIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, PERSFKTIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PERSFKTIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, PERSFKTIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, PERSFKTIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        Partial Public Class PERSFKTIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each row view property casts _container to PERSFKTIDBERView and reads or writes
            ''' through that view's column field. A row view with another container type throws
            ''' InvalidCastException. The DisplayName attributes set the labels shown for these
            ''' properties.
            ''' </summary>
            <DisplayName("ID")>
            Public Property PERSFKTIDBER_ID As String
                Get
                    Return [Get](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_IDColumn, value)
                End Set
            End Property

            <DisplayName("IDFIC")>
            Public Property PERSFKTIDBER_IDFIC As String
                Get
                    Return [Get](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_IDFICColumn, value)
                End Set
            End Property

            <DisplayName("IDQMODE")>
            Public Property PERSFKTIDBER_IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <DisplayName("IDINFOCONDPARAM")>
            Public Property PERSFKTIDBER_IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("IDDB")>
            Public Property PERSFKTIDBER_IDDB As String
                Get
                    Return [Get](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The label here is "PERSFKTIDBER_DESC", not "VALUE". Code that finds columns by
            ''' display label must use that text.
            ''' </summary>
            <DisplayName("PERSFKTIDBER_DESC")>
            Public Property PERSFKTIDBER_VALUE As String
                Get
                    Return [Get](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The remaining VALUE properties use their table column names as labels, except
            ''' PERSFKTIDBER_VALUEDB below.
            ''' </summary>
            <DisplayName("VALUEFIC")>
            Public Property PERSFKTIDBER_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property PERSFKTIDBER_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property PERSFKTIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The label here is "PERSFKTIDBER", not "VALUEDB". Together with PERSFKTIDBER_VALUE,
            ''' these are the two properties whose labels do not follow their table column names.
            ''' </summary>
            <DisplayName("PERSFKTIDBER")>
            Public Property PERSFKTIDBER_VALUEDB As String
                Get
                    ' Reads through the VALUEDB view column, which CreateColumns builds on the
                    ' table's VALUEDB column.
                    Return [Get](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, PERSFKTIDBERView).PERSFKTIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
