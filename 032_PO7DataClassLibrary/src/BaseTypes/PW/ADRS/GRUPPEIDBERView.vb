' Defines a typed model view over the GRUPPEIDBER table, along with the nested table, row and
' row-view classes it relies on. GRUPPEIDBERTable declares thirteen typed columns and registers
' them. It stamps each new row's primary key with the row identifier, and in CreateView it picks a
' GRUPPEIDBERView constructor from the runtime type of the parent row. GRUPPEIDBERView builds ten
' view columns in CreateColumns, each wrapping one table column, which leaves PKEY, REFPKEY and
' IDX out of the view. To do this it expects the inherited _tables collection to hold the table
' under the key GRUPPEIDBER. Table rows reach the view through NewRow, which wraps a
' GRUPPEIDBERRow in a GRUPPEIDBERRowView, and both row classes find their column by casting their
' container back to the owning table or view.
Option Explicit On
Option Strict On

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.ADRS
Partial Public Class GRUPPEIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' The view column fields are assigned only in CreateColumns, so each stays Nothing until that
    ''' method has run. The public Column properties further down return them unchanged.
    ''' </summary>
    Protected _GRUPPEIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _GRUPPEIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _GRUPPEIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _GRUPPEIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _GRUPPEIDBER_IDDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Like the other nine, this field wraps the table column of the same suffix, here VALUEColumn
    ''' of GRUPPEIDBERTable.
    ''' </summary>
    Protected _GRUPPEIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _GRUPPEIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _GRUPPEIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _GRUPPEIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _GRUPPEIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' This is the root view over a table: there is no parent row or relation, so the view rests
    ''' directly on mt. Every constructor passes the same view name, P5ADRS_GRUPPEIDBER, to the
    ''' base.
    ''' </summary>
    Public Sub New(ByVal mt As GRUPPEIDBERTable)
        MyBase.New("P5ADRS_GRUPPEIDBER", mt)
    End Sub

    ''' <summary>
    ''' Builds a child view reached from a P5ADRS row view through relation. The next overload takes
    ''' the same kind of parent as a raw table row instead of a row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ModelRelation)
        MyBase.New("P5ADRS_GRUPPEIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ModelRelation)
        MyBase.New("P5ADRS_GRUPPEIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent may also be a GRUPPEIDBER row, so a relation from this table back to itself
    ''' yields a nested view of the same type. The next overload covers the raw-row form of that
    ''' parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As GRUPPEIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New("P5ADRS_GRUPPEIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As GRUPPEIDBERTable.GRUPPEIDBERRow, ByVal relation As ModelRelation)
        MyBase.New("P5ADRS_GRUPPEIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fetches the source table from the inherited _tables collection by the key GRUPPEIDBER,
    ''' casting the collection to PeerToPeerDictionary so Value(key) can be called. If the stored
    ''' entry is another type, the outer DirectCast throws InvalidCastException. If it is Nothing,
    ''' the first use of sourceTable throws NullReferenceException.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim sourceTable As GRUPPEIDBERTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("GRUPPEIDBER"), GRUPPEIDBERTable)
        ' Each view column gets a view name built as table name, underscore, column name, plus the
        ' source column it maps, two Nothing arguments and an empty filter array. Adding it to
        ' Columns right after creating it keeps the columns in the same order as the fields above.
        _GRUPPEIDBER_IDColumn = New ModelColumn(Of String, String)("GRUPPEIDBER_ID", sourceTable.IDColumn, Nothing, Nothing, New ModelColumnFilter() {})
        MyBase.Columns.Add(_GRUPPEIDBER_IDColumn)
        _GRUPPEIDBER_IDFICColumn = New ModelColumn(Of String, String)("GRUPPEIDBER_IDFIC", sourceTable.IDFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        MyBase.Columns.Add(_GRUPPEIDBER_IDFICColumn)
        _GRUPPEIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("GRUPPEIDBER_IDQMODE", sourceTable.IDQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        MyBase.Columns.Add(_GRUPPEIDBER_IDQMODEColumn)
        _GRUPPEIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GRUPPEIDBER_IDINFOCONDPARAM", sourceTable.IDINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        MyBase.Columns.Add(_GRUPPEIDBER_IDINFOCONDPARAMColumn)
        _GRUPPEIDBER_IDDBColumn = New ModelColumn(Of String, String)("GRUPPEIDBER_IDDB", sourceTable.IDDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        MyBase.Columns.Add(_GRUPPEIDBER_IDDBColumn)
        ' VALUE is mapped the same way as the ID group. The five ID columns come first, then the
        ' five VALUE columns, each in the same suffix order.
        _GRUPPEIDBER_VALUEColumn = New ModelColumn(Of String, String)("GRUPPEIDBER_VALUE", sourceTable.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        MyBase.Columns.Add(_GRUPPEIDBER_VALUEColumn)
        _GRUPPEIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("GRUPPEIDBER_VALUEFIC", sourceTable.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        MyBase.Columns.Add(_GRUPPEIDBER_VALUEFICColumn)
        _GRUPPEIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GRUPPEIDBER_VALUEQMODE", sourceTable.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        MyBase.Columns.Add(_GRUPPEIDBER_VALUEQMODEColumn)
        _GRUPPEIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GRUPPEIDBER_VALUEINFOCONDPARAM", sourceTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        MyBase.Columns.Add(_GRUPPEIDBER_VALUEINFOCONDPARAMColumn)
        ' This is the last column added. No view column is created for PKEY, REFPKEY or IDX, so
        ' those table values cannot be reached through this view's columns.
        _GRUPPEIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("GRUPPEIDBER_VALUEDB", sourceTable.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        MyBase.Columns.Add(_GRUPPEIDBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' The row-view properties call these accessors to find their column, so they return Nothing
    ''' until CreateColumns has filled the field.
    ''' </summary>
    Public ReadOnly Property GRUPPEIDBER_IDColumn As ModelColumn(Of String, String)
        Get
            Return _GRUPPEIDBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPEIDBER_IDFICColumn As ModelColumn(Of String, String)
        Get
            Return _GRUPPEIDBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPEIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _GRUPPEIDBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPEIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _GRUPPEIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPEIDBER_IDDBColumn As ModelColumn(Of String, String)
        Get
            Return _GRUPPEIDBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPEIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _GRUPPEIDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPEIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _GRUPPEIDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPEIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _GRUPPEIDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPEIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _GRUPPEIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPEIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _GRUPPEIDBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in a row view tied to this view. innerRow must be a GRUPPEIDBERRow,
    ''' otherwise DirectCast throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New GRUPPEIDBERRowView(Me, DirectCast(innerRow, GRUPPEIDBERTable.GRUPPEIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the row-view class this view produces, matching the type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(GRUPPEIDBERRowView)
        End Get
    End Property

    Public Partial Class GRUPPEIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' These columns hold each row's values. They are ReadOnly, so they can be assigned only
        ''' inside a constructor, which is why both constructors repeat the full set.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only Integer column, and its row property is the only non-String one.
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
        ''' Builds a table with no parent table; Clone uses this constructor. Every column field is
        ''' created first, so AddColumns and InitClass, which run last, see all thirteen assigned.
        ''' </summary>
        Protected Sub New()
            MyBase.New("GRUPPEIDBER")
            ' PKEY is the only column built with IsPKey = True, and it is the column that InitRow
            ' fills for each row made by NewRow.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            ' IDX passes 0 where the string columns pass Nothing; for an Integer argument, Nothing
            ' would also be 0.
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            ' AddColumns must come after the assignments above, because it adds the fields as they
            ' are at that moment, and a field still Nothing would be added as Nothing.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the same column set as the parameterless constructor, but the base also receives
        ''' parentTable, which links this table under a P5ADRS table. A change to the column list
        ''' has to be made in both constructors and in AddColumns.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
            MyBase.New("GRUPPEIDBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the copy through the parameterless constructor, so the clone has its own column
        ''' set and no parent table. Only expressions and extended properties are then carried over;
        ''' this method adds no rows.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim clone1 As ObroFen.Data.ModelTable = New GRUPPEIDBERTable()
            MyBase.Expressions.CopyTo(clone1.Expressions)
            ' The cast to ModelRowContainer is used to reach the clone's ExtendedProperties
            ' collection as the copy target.
            MyBase.ExtendedProperties.CopyTo(DirectCast(clone1, ModelRowContainer).ExtendedProperties)
            Return clone1
        End Function

        ''' <summary>
        ''' Puts the thirteen column fields into the base collection in a fixed order, with PKEY
        ''' first. A field left out here would exist as a member without being in Columns.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(IDColumn)
            MyBase.Columns.Add(IDFICColumn)
            MyBase.Columns.Add(IDQMODEColumn)
            MyBase.Columns.Add(IDINFOCONDPARAMColumn)
            MyBase.Columns.Add(IDDBColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Chooses the view constructor that matches the runtime type of parentRow. For example, a
        ''' P5ADRSRowView parent takes the second branch and produces a child view over
        ''' parentRelation, while a parent of an unlisted type falls through to the base
        ''' implementation. The four row types are distinct classes, so at most one TypeOf test can
        ''' match.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row, parentRelation is ignored and a root view over this table is
            ' returned.
            If parentRow Is Nothing Then
                Return New GRUPPEIDBERView(Me)
            ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
                Return New GRUPPEIDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
            ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                Return New GRUPPEIDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
            ElseIf TypeOf parentRow Is GRUPPEIDBERView.GRUPPEIDBERRowView Then
                Return New GRUPPEIDBERView(DirectCast(parentRow, GRUPPEIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow Then
                Return New GRUPPEIDBERView(DirectCast(parentRow, GRUPPEIDBERTable.GRUPPEIDBERRow), parentRelation)
            Else
                ' Any other parent type is left to the base class.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Copies the row's RowIdentifier into the primary-key column, so a new row has a key
        ''' before any caller sets PKEY. Only rows created through NewRow pass through this step.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a row owned by this table and keys it through InitRow before returning it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New GRUPPEIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(GRUPPEIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks this table as the DataTable kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.DataTable
            End Get
        End Property

        ''' <summary>
        ''' A typed row whose properties read and write through the owning table's column fields.
        ''' Each accessor casts _container to GRUPPEIDBERTable, so the row must belong to such a
        ''' table: another container type throws InvalidCastException, and a Nothing container
        ''' throws NullReferenceException.
        ''' </summary>
        Public Class GRUPPEIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As GRUPPEIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Setting PKEY overwrites the RowIdentifier value that InitRow wrote when the row was
            ''' created.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(DirectCast(_container, GRUPPEIDBERTable).PKEYColumn)
                End Get

                Set(value As String)
                    Me.Set(DirectCast(_container, GRUPPEIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(DirectCast(_container, GRUPPEIDBERTable).REFPKEYColumn)
                End Get

                Set(value As String)
                    Me.Set(DirectCast(_container, GRUPPEIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The getter returns an Integer through the IDXColumn typed as ModelColumn(Of
            ''' Integer); every other property goes through a String column.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(DirectCast(_container, GRUPPEIDBERTable).IDXColumn)
                End Get

                Set(value As Integer)
                    Me.Set(DirectCast(_container, GRUPPEIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return Me.Get(DirectCast(_container, GRUPPEIDBERTable).IDColumn)
                End Get

                Set(value As String)
                    Me.Set(DirectCast(_container, GRUPPEIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.Get(DirectCast(_container, GRUPPEIDBERTable).IDFICColumn)
                End Get

                Set(value As String)
                    Me.Set(DirectCast(_container, GRUPPEIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, GRUPPEIDBERTable).IDQMODEColumn)
                End Get

                Set(value As String)
                    Me.Set(DirectCast(_container, GRUPPEIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, GRUPPEIDBERTable).IDINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    Me.Set(DirectCast(_container, GRUPPEIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.Get(DirectCast(_container, GRUPPEIDBERTable).IDDBColumn)
                End Get

                Set(value As String)
                    Me.Set(DirectCast(_container, GRUPPEIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VB is case-insensitive, so inside this setter the parameter value hides the property
            ''' VALUE, and the assignment stores the parameter.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(DirectCast(_container, GRUPPEIDBERTable).VALUEColumn)
                End Get

                Set(value As String)
                    Me.Set(DirectCast(_container, GRUPPEIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, GRUPPEIDBERTable).VALUEFICColumn)
                End Get

                Set(value As String)
                    Me.Set(DirectCast(_container, GRUPPEIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, GRUPPEIDBERTable).VALUEQMODEColumn)
                End Get

                Set(value As String)
                    Me.Set(DirectCast(_container, GRUPPEIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, GRUPPEIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    Me.Set(DirectCast(_container, GRUPPEIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Like every property in this row, this goes to the table column, not the view column,
            ''' so it also works for rows that have no view.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(DirectCast(_container, GRUPPEIDBERTable).VALUEDBColumn)
                End Get

                Set(value As String)
                    Me.Set(DirectCast(_container, GRUPPEIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class GRUPPEIDBERRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Each property casts _container to GRUPPEIDBERView to fetch its view column, then uses
        ''' CType to turn the two-type-parameter column into the ModelColumn(Of String) that Get and
        ''' Set take. DisplayName provides the label for components that read System.ComponentModel
        ''' attributes.
        ''' </summary>
        <System.ComponentModel.DisplayName("ID")>
        Public Property GRUPPEIDBER_ID As String
            Get
                ' Before the view has run CreateColumns, the column accessor returns Nothing, and
                ' that Nothing is what gets passed to Get.
                Return Me.Get(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_IDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_IDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("IDFIC")>
        Public Property GRUPPEIDBER_IDFIC As String
            Get
                Return Me.Get(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_IDFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_IDFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("IDQMODE")>
        Public Property GRUPPEIDBER_IDQMODE As String
            Get
                Return Me.Get(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_IDQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_IDQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
        Public Property GRUPPEIDBER_IDINFOCONDPARAM As String
            Get
                Return Me.Get(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("IDDB")>
        Public Property GRUPPEIDBER_IDDB As String
            Get
                Return Me.Get(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_IDDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_IDDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The display label for this property is GRUPPEIDBER_DESC rather than the column name
        ''' VALUE, so bound displays show that text here.
        ''' </summary>
        <System.ComponentModel.DisplayName("GRUPPEIDBER_DESC")>
        Public Property GRUPPEIDBER_VALUE As String
            Get
                ' Reads through the view column GRUPPEIDBER_VALUE, which CreateColumns mapped to
                ' the table's VALUE column.
                Return Me.Get(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property GRUPPEIDBER_VALUEFIC As String
            Get
                Return Me.Get(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property GRUPPEIDBER_VALUEQMODE As String
            Get
                Return Me.Get(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property GRUPPEIDBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' This property's label is GRUPPEIDBER, while its backing view column is
        ''' GRUPPEIDBER_VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("GRUPPEIDBER")>
        Public Property GRUPPEIDBER_VALUEDB As String
            Get
                Return Me.Get(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The setter follows the same path as the getter, so writes go to the view column
                ' that wraps the table's VALUEDB column.
                Me.Set(CType(DirectCast(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

    End Class

End Class
End Namespace
