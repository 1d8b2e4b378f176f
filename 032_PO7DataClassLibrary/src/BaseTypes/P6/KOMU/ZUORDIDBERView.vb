' Defines a typed table, row, view and row view for records kept under the table name
' "ZUORDIDBER", built on the ObroFen model classes. The nested table declares fourteen typed
' column fields and registers them in a fixed order. Each new row gets its primary key from the
' row's identifier, and the table picks which view to build from the runtime type of the parent
' row it is given. The outer view projects eleven of those columns under "ZUORDIDBER_"-prefixed
' names, leaving out PKEY, REFPKEY and IDX, and wraps each inner table row in a row view that
' reads and writes through the projected columns. Both row classes reach their columns by casting
' their _container back to the owning table or view, so a row works only inside a container of
' that type.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.KOMU


''' <summary>
''' The view and its nested table are paired. The table owns the stored columns, and the view's
''' CreateColumns later looks that table up by the name "ZUORDIDBER" to build its derived columns.
''' </summary>
Public Class ZUORDIDBERView
	Inherits ObroFen.Data.Specialized.ModelView

#Region "Table definition"

	Partial Public Class ZUORDIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' This parameterless constructor is protected so only the class itself, through Clone, can
		''' make a table with no parent. Columns are added before InitClass runs, so InitClass sees
		''' the complete column set.
		''' </summary>
		Protected Sub New()
			MyBase.New("ZUORDIDBER")
			AddColumns()
			InitClass()
		End Sub

		''' <param name="parentTable">parent table</param>
		Public Sub New(parentTable As KOMUView.KOMUTable)
            ' Ties the table to a KOMU parent table through the base constructor. Column
            ' registration then follows the same order as in the protected constructor.
            MyBase.New("ZUORDIDBER", parentTable)
			AddColumns()
			InitClass()
		End Sub

        ''' <summary>
        ''' Creates a clone of the Table without Data
        ''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' A new instance built through the protected constructor gets its own ModelColumn
            ' objects, because the column fields are per-instance initializers. The clone
            ' therefore never shares column instances with this table, and InitClone receives an
            ' already populated column set.
            Return MyBase.InitClone(New ZUORDIDBERTable)
		End Function

		''' <summary>
		''' Overloads with the same empty signature hides any same-signature base AddColumns for
		''' callers typed as this table. Both constructors call this version directly. The instance
		''' field initializers have already run when a constructor body reaches this call, so none
		''' of the column fields is Nothing here.
		''' </summary>
		Protected Overloads Sub AddColumns()
			' The order of these Add calls sets each column's position in Columns. Reordering them
			' changes positional access to columns, and in exchange leaves named access unchanged.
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
			MyBase.Columns.Add(ID1Column)
			' The assignment through Item overwrites any existing "ColFunction" entry on ID1. This
			' is the only column given an extended property in this table.
			ID1Column.ExtendedProperties.Item("ColFunction") = "GALBETO"
		End Sub

        ''' <summary>
        ''' The checks run in a fixed order. A missing parent yields a view over this table alone.
        ''' KOMU row views and rows, then this table's own row views and rows, each get the matching
        ''' relation-based constructor. Any other parent type is passed to the base implementation.
        ''' For example, a KOMURow parent with relation r produces New ZUORDIDBERView(row, r) under
        ''' the view name "KOMU_ZUORDIDBER".
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

            If parentRow Is Nothing Then
                Return New ZUORDIDBERView(Me)
            ElseIf TypeOf parentRow Is KOMUView.KOMURowView Then
                Return New ZUORDIDBERView(CType(parentRow, KOMUView.KOMURowView), parentRelation)
            ElseIf TypeOf parentRow Is KOMUView.KOMUTable.KOMURow Then
                Return New ZUORDIDBERView(CType(parentRow, KOMUView.KOMUTable.KOMURow), parentRelation)
            ElseIf TypeOf parentRow Is ZUORDIDBERView.ZUORDIDBERRowView Then
                Return New ZUORDIDBERView(CType(parentRow, ZUORDIDBERView.ZUORDIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow Then
                Return New ZUORDIDBERView(CType(parentRow, ZUORDIDBERView.ZUORDIDBERTable.ZUORDIDBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If

        End Function

		''' <summary>
		''' The row's RowIdentifier is copied into the base's PrimaryKeyColumn, so every row created
		''' through NewRow starts with its key equal to its identifier. The row is returned so that
		''' NewRow can chain the call.
		''' </summary>
		Protected Overloads Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result

		End Function

        Public Overrides Function NewRow() As ModelRowBase

            ' Running InitRow here means the key is already set before the caller sees the row. A
            ' row built directly with New ZUORDIDBERRow skips that step.
            Return InitRow(New ZUORDIDBERRow(Me))

        End Function

		''' <summary>
		''' Reports the typed row class, matching what NewRow creates.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(ZUORDIDBERRow)
			End Get
		End Property

		''' <summary>
		''' Identifies this table through the shared PatConstants table-kind enumeration.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.ZUORDIDBER
			End Get
		End Property

#Region "row definition"

        ''' <summary>
        ''' Typed accessors over the table's column fields. Every property casts _container to
        ''' ZUORDIDBERTable, so using a row whose container is another table type raises
        ''' InvalidCastException.
        ''' </summary>
        Public Class ZUORDIDBERRow
            Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' The row is bound to the given table, which later becomes the _container that every
			''' property casts.
			''' </summary>
			Public Sub New(table As ZUORDIDBERTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' Reads and writes the column flagged IsPKey, which InitRow fills from the row
			''' identifier when the row is created.
			''' </summary>
			Public Property PKEY As String
				Get
					Return MyBase.Get(Of String)(CType(MyBase._container, ZUORDIDBERTable).PKEYColumn)
				End Get
				Set
					MyBase.Set(Of String)(CType(MyBase._container, ZUORDIDBERTable).PKEYColumn, Value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return MyBase.Get(Of String)(CType(MyBase._container, ZUORDIDBERTable).REFPKEYColumn)
				End Get
				Set
					MyBase.Set(Of String)(CType(MyBase._container, ZUORDIDBERTable).REFPKEYColumn, Value)
				End Set
			End Property

			''' <summary>
			''' This is the only Integer property in the row. It goes through Get(Of Integer) and
			''' Set(Of Integer) against IDXColumn, whose second constructor argument is 0 rather
			''' than Nothing.
			''' </summary>
			Public Property IDX As Integer
				Get
					Return MyBase.Get(Of Integer)(CType(MyBase._container, ZUORDIDBERTable).IDXColumn)
				End Get
				Set
					MyBase.Set(Of Integer)(CType(MyBase._container, ZUORDIDBERTable).IDXColumn, Value)
				End Set
			End Property

			Public Property ID As String
				Get
					Return MyBase.Get(Of String)(CType(MyBase._container, ZUORDIDBERTable).IDColumn)
				End Get
				Set
					MyBase.Set(Of String)(CType(MyBase._container, ZUORDIDBERTable).IDColumn, Value)
				End Set
			End Property

			Public Property IDFIC As String
				Get
					Return MyBase.Get(Of String)(CType(MyBase._container, ZUORDIDBERTable).IDFICColumn)
				End Get
				Set
					MyBase.Set(Of String)(CType(MyBase._container, ZUORDIDBERTable).IDFICColumn, Value)
				End Set
			End Property

			Public Property IDQMODE As String
				Get
					Return MyBase.Get(Of String)(CType(MyBase._container, ZUORDIDBERTable).IDQMODEColumn)
				End Get
				Set
					MyBase.Set(Of String)(CType(MyBase._container, ZUORDIDBERTable).IDQMODEColumn, Value)
				End Set
			End Property

			Public Property IDINFOCONDPARAM As String
				Get
					Return MyBase.Get(Of String)(CType(MyBase._container, ZUORDIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set
					MyBase.Set(Of String)(CType(MyBase._container, ZUORDIDBERTable).IDINFOCONDPARAMColumn, Value)
				End Set
			End Property

			Public Property IDDB As String
				Get
					Return MyBase.Get(Of String)(CType(MyBase._container, ZUORDIDBERTable).IDDBColumn)
				End Get
				Set
					MyBase.Set(Of String)(CType(MyBase._container, ZUORDIDBERTable).IDDBColumn, Value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return MyBase.Get(Of String)(CType(MyBase._container, ZUORDIDBERTable).VALUEColumn)
				End Get
				Set
					MyBase.Set(Of String)(CType(MyBase._container, ZUORDIDBERTable).VALUEColumn, Value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return MyBase.Get(Of String)(CType(MyBase._container, ZUORDIDBERTable).VALUEFICColumn)
				End Get
				Set
					MyBase.Set(Of String)(CType(MyBase._container, ZUORDIDBERTable).VALUEFICColumn, Value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return MyBase.Get(Of String)(CType(MyBase._container, ZUORDIDBERTable).VALUEQMODEColumn)
				End Get
				Set
					MyBase.Set(Of String)(CType(MyBase._container, ZUORDIDBERTable).VALUEQMODEColumn, Value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return MyBase.Get(Of String)(CType(MyBase._container, ZUORDIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set
					MyBase.Set(Of String)(CType(MyBase._container, ZUORDIDBERTable).VALUEINFOCONDPARAMColumn, Value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return MyBase.Get(Of String)(CType(MyBase._container, ZUORDIDBERTable).VALUEDBColumn)
				End Get
				Set
					MyBase.Set(Of String)(CType(MyBase._container, ZUORDIDBERTable).VALUEDBColumn, Value)
				End Set
			End Property

			''' <summary>
			''' ID1 is the column that AddColumns tags with the "ColFunction" extended property.
			''' </summary>
			Public Property ID1 As String
				Get
					Return MyBase.Get(Of String)(CType(MyBase._container, ZUORDIDBERTable).ID1Column)
				End Get
				Set
					MyBase.Set(Of String)(CType(MyBase._container, ZUORDIDBERTable).ID1Column, Value)
				End Set
			End Property
		End Class

		''' <summary>
		''' PKEY is the only column marked IsPKey. Its second constructor argument is Nothing, like
		''' every String column here.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {
			.IsPKey = True
		}
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
		''' <summary>
		''' IDX is the only Integer column. The view does not project it, so row views expose no
		''' property for it.
		''' </summary>
		Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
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
		''' ID1 is declared last, matching its last position in AddColumns and in the view's
		''' CreateColumns.
		''' </summary>
		Public ReadOnly ID1Column As ModelColumn(Of String) = New ModelColumn(Of String)("ID1", Nothing)

#End Region ' row definition

	End Class

#End Region ' table definition	

	''' <summary>
	''' Fetches the stored table by the key "ZUORDIDBER" from _tables. CType raises
	''' InvalidCastException if that entry is not a ZUORDIDBERTable. Each derived column is then
	''' built from the matching table column and added to the view, in the same relative order as
	''' the table. PKEY, REFPKEY and IDX are not projected.
	''' </summary>
	Protected Overrides Sub CreateColumns()

        Dim table As ZUORDIDBERTable = CType(_tables.Value("ZUORDIDBER"), ZUORDIDBERTable)

		' Each derived column pairs a view-level name with its source table column. The two
		' trailing Nothing arguments are identical for all eleven columns.
		_ZUORDIDBER_IDColumn = New ModelColumn(Of String, String)("ZUORDIDBER_ID", table.IDColumn, Nothing, Nothing)
		Columns.Add(_ZUORDIDBER_IDColumn)
		
		_ZUORDIDBER_IDFICColumn = New ModelColumn(Of String, String)("ZUORDIDBER_IDFIC", table.IDFICColumn, Nothing, Nothing)
		Columns.Add(_ZUORDIDBER_IDFICColumn)
		
		_ZUORDIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("ZUORDIDBER_IDQMODE", table.IDQMODEColumn, Nothing, Nothing)
		Columns.Add(_ZUORDIDBER_IDQMODEColumn)
		
		_ZUORDIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ZUORDIDBER_IDINFOCONDPARAM", table.IDINFOCONDPARAMColumn, Nothing, Nothing)
		Columns.Add(_ZUORDIDBER_IDINFOCONDPARAMColumn)
		
		_ZUORDIDBER_IDDBColumn = New ModelColumn(Of String, String)("ZUORDIDBER_IDDB", table.IDDBColumn, Nothing, Nothing)
		Columns.Add(_ZUORDIDBER_IDDBColumn)
		
		_ZUORDIDBER_VALUEColumn = New ModelColumn(Of String, String)("ZUORDIDBER_VALUE", table.VALUEColumn, Nothing, Nothing)
		Columns.Add(_ZUORDIDBER_VALUEColumn)
		
		_ZUORDIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("ZUORDIDBER_VALUEFIC", table.VALUEFICColumn, Nothing, Nothing)
		Columns.Add(_ZUORDIDBER_VALUEFICColumn)
		
		_ZUORDIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ZUORDIDBER_VALUEQMODE", table.VALUEQMODEColumn, Nothing, Nothing)
		Columns.Add(_ZUORDIDBER_VALUEQMODEColumn)
		
		_ZUORDIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ZUORDIDBER_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
		Columns.Add(_ZUORDIDBER_VALUEINFOCONDPARAMColumn)
		
		_ZUORDIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("ZUORDIDBER_VALUEDB", table.VALUEDBColumn, Nothing, Nothing)
		Columns.Add(_ZUORDIDBER_VALUEDBColumn)
		
		_ZUORDIDBER_ID1Column = New ModelColumn(Of String, String)("ZUORDIDBER_ID1", table.ID1Column, Nothing, Nothing)
		Columns.Add(_ZUORDIDBER_ID1Column)
		
    End Sub

    ''' <summary>
    ''' All five constructors pass the same view name "KOMU_ZUORDIDBER" to the base. They differ
    ''' only in what is supplied as the source or parent.
    ''' </summary>
    Public Sub New(ByVal mt As ZUORDIDBERTable)
        MyBase.New("KOMU_ZUORDIDBER", mt)
    End Sub

    ''' <summary>
    ''' Used by the table's CreateView when the parent is a KOMU row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As KOMUView.KOMURowView, ByVal relation As ModelRelation)
        MyBase.New("KOMU_ZUORDIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Used when the parent is a raw KOMU table row rather than a row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As KOMUView.KOMUTable.KOMURow, ByVal relation As ModelRelation)
        MyBase.New("KOMU_ZUORDIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets a row view of this same view act as the parent, which the table's CreateView selects
    ''' for ZUORDIDBERRowView parents.
    ''' </summary>
    Public Sub New(ByVal parentRow As ZUORDIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New("KOMU_ZUORDIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets a raw row of this table act as the parent, matching the last typed branch in
    ''' CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As ZUORDIDBERTable.ZUORDIDBERRow, ByVal relation As ModelRelation)
        MyBase.New("KOMU_ZUORDIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Wraps an inner table row in a typed row view. CType raises InvalidCastException if the inner
    ''' row is not a ZUORDIDBERRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New ZUORDIDBERRowView(Me, CType(innerRow, ZUORDIDBERTable.ZUORDIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the row view type that NewRow produces, not the inner table row type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(ZUORDIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' These protected fields are assigned only in CreateColumns. Until that has run, each field
    ''' and the read-only property that returns it are Nothing.
    ''' </summary>
    Protected _ZUORDIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _ZUORDIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _ZUORDIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _ZUORDIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ZUORDIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _ZUORDIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ZUORDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ZUORDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ZUORDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ZUORDIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _ZUORDIDBER_ID1Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' Row views fetch their column through these read-only properties after casting _container to
    ''' ZUORDIDBERView.
    ''' </summary>
    Public ReadOnly Property ZUORDIDBER_IDColumn As ModelColumn(Of String, String)
        Get
            Return _ZUORDIDBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property ZUORDIDBER_IDFICColumn As ModelColumn(Of String, String)
        Get
            Return _ZUORDIDBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property ZUORDIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _ZUORDIDBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property ZUORDIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _ZUORDIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ZUORDIDBER_IDDBColumn As ModelColumn(Of String, String)
        Get
            Return _ZUORDIDBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property ZUORDIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _ZUORDIDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ZUORDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _ZUORDIDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ZUORDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _ZUORDIDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property ZUORDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _ZUORDIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ZUORDIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _ZUORDIDBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' The last of the eleven projected-column accessors, each of which returns its backing field
    ''' unchanged.
    ''' </summary>
    Public ReadOnly Property ZUORDIDBER_ID1Column As ModelColumn(Of String, String)
        Get
            Return _ZUORDIDBER_ID1Column
        End Get
    End Property

#Region "RowView"

    Partial Public Class ZUORDIDBERRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Each property reads and writes through the view's derived column, not the table column
        ''' directly. Casting _container to ZUORDIDBERView raises InvalidCastException when the row
        ''' view belongs to another view type. The DisplayName attribute supplies the label that
        ''' consumers of System.ComponentModel metadata show.
        ''' </summary>
        <DisplayName("ID")> _
        Public Property ZUORDIDBER_ID As String
            Get
                Return Me.Get(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_IDColumn)
            End Get
            Set
                Me.Set(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_IDColumn, Value)
            End Set
        End Property

        <DisplayName("IDFIC")> _
        Public Property ZUORDIDBER_IDFIC As String
            Get
                Return Me.Get(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_IDFICColumn)
            End Get
            Set
                Me.Set(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_IDFICColumn, Value)
            End Set
        End Property

        <DisplayName("IDQMODE")> _
        Public Property ZUORDIDBER_IDQMODE As String
            Get
                Return Me.Get(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_IDQMODEColumn)
            End Get
            Set
                Me.Set(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_IDQMODEColumn, Value)
            End Set
        End Property

        <DisplayName("IDINFOCONDPARAM")> _
        Public Property ZUORDIDBER_IDINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set
                Me.Set(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_IDINFOCONDPARAMColumn, Value)
            End Set
        End Property

        <DisplayName("IDDB")> _
        Public Property ZUORDIDBER_IDDB As String
            Get
                Return Me.Get(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_IDDBColumn)
            End Get
            Set
                Me.Set(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_IDDBColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' The display name here is "ZUORDIDBER_DESC", not "VALUE", so a label built from
        ''' DisplayName differs from the property and column name.
        ''' </summary>
        <DisplayName("ZUORDIDBER_DESC")> _
        Public Property ZUORDIDBER_VALUE As String
            Get
                Return Me.Get(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_VALUEColumn)
            End Get
            Set
                Me.Set(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_VALUEColumn, Value)
            End Set
        End Property

        <DisplayName("VALUEFIC")> _
        Public Property ZUORDIDBER_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_VALUEFICColumn)
            End Get
            Set
                Me.Set(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_VALUEFICColumn, Value)
            End Set
        End Property

        <DisplayName("VALUEQMODE")> _
        Public Property ZUORDIDBER_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_VALUEQMODEColumn)
            End Get
            Set
                Me.Set(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_VALUEQMODEColumn, Value)
            End Set
        End Property

        <DisplayName("VALUEINFOCONDPARAM")> _
        Public Property ZUORDIDBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                Me.Set(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' The display name here is "ZUORDIDBER", not "VALUEDB". Code that matches columns by
        ''' display label must use that string.
        ''' </summary>
        <DisplayName("ZUORDIDBER")> _
        Public Property ZUORDIDBER_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_VALUEDBColumn)
            End Get
            Set
                Me.Set(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_VALUEDBColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Like the other accessors, this returns Nothing if the view's CreateColumns has not
        ''' assigned _ZUORDIDBER_ID1Column.
        ''' </summary>
        <DisplayName("ID1")> _
        Public Property ZUORDIDBER_ID1 As String
            Get
                Return Me.Get(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_ID1Column)
            End Get
            Set
                Me.Set(Of String)(CType(Me._container, ZUORDIDBERView).ZUORDIDBER_ID1Column, Value)
            End Set
        End Property

    End Class

#End Region ' rowview

End Class

End Namespace
