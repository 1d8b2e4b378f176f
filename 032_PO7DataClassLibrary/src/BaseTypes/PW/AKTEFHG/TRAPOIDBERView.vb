' Defines a typed table with thirteen columns and a view over it that shows ten of those columns
' under names prefixed with TRAPOIDBER_, plus a typed row class for each. Table rows come from
' NewRow, which writes each row's RowIdentifier into the primary-key column before returning it.
' View rows wrap those table rows through the view's NewRow(innerRow). The view finds its table in
' _tables under the key "TRAPOIDBER", the same name the table passes to its base constructor.
' CreateColumns then builds one view column per shown table column, and the table's CreateView
' chooses a view constructor from the runtime type of the parent row.
Imports System.ComponentModel
Imports ObroFen.Data.Generic
Imports ObroFen.Data

Namespace BaseTypes.PW.AKTEFHG

' View Typed class P5AKTE_TRAPOIDBER

Public Class TRAPOIDBERView
	Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Table half of the pair: column definitions are public read-only fields, so row properties
    ''' and the view's CreateColumns reach the very same column instances.
    ''' </summary>
    Public Class TRAPOIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' PKEY is the only column flagged IsPKey; every string column defaults to Nothing.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With { .IsPKey= True }
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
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
		''' This parameterless form is the one Clone uses, so the table gets its name but no parent
		''' table. VB runs the field initializers right after MyBase.New, so the column fields
		''' already exist when AddColumns runs.
		''' </summary>
		Protected Sub New
			MyBase.New("TRAPOIDBER")
			' Both constructors register the columns through AddColumns before calling InitClass;
			' keep that order when adding constructors.
			AddColumns
            InitClass()
		End Sub

		''' <summary>
		''' Used when the table sits under a P5AKTE table; the parent goes to the base together with
		''' the same "TRAPOIDBER" name.
		''' </summary>
		Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
			MyBase.New("TRAPOIDBER",parentTable)
			AddColumns
            InitClass()
		End Sub

		''' <summary>
		''' The copy comes from the parameterless constructor, so it gets new column objects from
		''' the field initializers and no parent table; only expressions and extended properties are
		''' carried over here.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Dim Result As ObroFen.Data.ModelTable = New TRAPOIDBERTable
			Expressions.CopyTo(Result.Expressions)
			ExtendedProperties.CopyTo(DirectCast(Result, ModelRowContainer).ExtendedProperties)
			Return Result
		End Function

		''' <summary>
		''' The order of these Add calls sets the order of columns in Columns, from PKEY through
		''' VALUEDB. A new column needs a field above, an Add call here and a row property below.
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
		''' Picks the view constructor that matches the parent row's runtime type. For example, a
		''' P5AKTERowView parent yields a view bound to that row and to parentRelation. A row of any
		''' type not tested here falls through to the base implementation.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
			' With no parent row, the view is built straight over this table and parentRelation is
			' not used.
			If parentRow Is Nothing  Then
				Return New TRAPOIDBERView(Me)
			Else If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
		 		Return New TRAPOIDBERView(DirectCast(parentRow,P5AKTEView.P5AKTERowView), parentRelation)
			Else If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow  Then
		 		Return New TRAPOIDBERView(DirectCast(parentRow,P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
			Else If TypeOf parentRow Is TRAPOIDBERView.TRAPOIDBERRowView Then
				' A row of this same kind can also be the parent, in either its row-view or
				' table-row form, so these views can hang under their own rows.
				Return New TRAPOIDBERView(DirectCast(parentRow,TRAPOIDBERView.TRAPOIDBERRowView), parentRelation)
			Else If TypeOf parentRow Is TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow Then
				Return New TRAPOIDBERView(DirectCast(parentRow,TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow), parentRelation)
			End If
			Return MyBase.CreateView(parentRelation, parentRow)
		End Function

		''' <summary>
		''' Writes the row's RowIdentifier into PrimaryKeyColumn, so a fresh row carries a key
		''' before any caller sets one. PrimaryKeyColumn comes from the base, and PKEYColumn is the
		''' only column flagged IsPKey in this table.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Every row made here passes through InitRow before it is returned, so callers never
		''' receive a row without its key.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New TRAPOIDBERRow(Me))
		End Function

        ''' <summary>
        ''' Reports the table's own row class; the view's RowType reports TRAPOIDBERRowView instead.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(TRAPOIDBERRow)
            End Get
        End Property

		''' <summary>
		''' Typed row over the table. Each property casts _container to TRAPOIDBERTable and reads or
		''' writes through the matching column field. DirectCast throws InvalidCastException if the
		''' container is any other type.
		''' </summary>
		Public Class TRAPOIDBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As TRAPOIDBERTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' When the row came from NewRow, PKEY already holds the RowIdentifier written by
			''' InitRow; setting it here replaces that value.
			''' </summary>
			Public Property PKEY As String
				Get
					Return [Get](DirectCast(_container, TRAPOIDBERTable).PKEYColumn)
				End Get
				Set
					[Set](DirectCast(_container, TRAPOIDBERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return [Get](DirectCast(_container, TRAPOIDBERTable).REFPKEYColumn)
				End Get
				Set
					[Set](DirectCast(_container, TRAPOIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' IDX is the only non-string property; it stores an Integer whose column defaults to
			''' 0.
			''' </summary>
			Public Property IDX As Integer
				Get
					Return [Get](DirectCast(_container, TRAPOIDBERTable).IDXColumn)
				End Get
				Set
					[Set](DirectCast(_container, TRAPOIDBERTable).IDXColumn, value)
				End Set
			End Property

			Public Property ID As String
				Get
					Return [Get](DirectCast(_container, TRAPOIDBERTable).IDColumn)
				End Get
				Set
					[Set](DirectCast(_container, TRAPOIDBERTable).IDColumn, value)
				End Set
			End Property

			Public Property IDFIC As String
				Get
					Return [Get](DirectCast(_container, TRAPOIDBERTable).IDFICColumn)
				End Get
				Set
					[Set](DirectCast(_container, TRAPOIDBERTable).IDFICColumn, value)
				End Set
			End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, TRAPOIDBERTable).IDQMODEColumn)
                End Get
                Set
                    [Set](DirectCast(_container, TRAPOIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, TRAPOIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](DirectCast(_container, TRAPOIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
				Get
					Return [Get](DirectCast(_container, TRAPOIDBERTable).IDDBColumn)
				End Get
				Set
					[Set](DirectCast(_container, TRAPOIDBERTable).IDDBColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return [Get](DirectCast(_container, TRAPOIDBERTable).VALUEColumn)
				End Get
				Set
					[Set](DirectCast(_container, TRAPOIDBERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return [Get](DirectCast(_container, TRAPOIDBERTable).VALUEFICColumn)
				End Get
				Set
					[Set](DirectCast(_container, TRAPOIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, TRAPOIDBERTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](DirectCast(_container, TRAPOIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, TRAPOIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](DirectCast(_container, TRAPOIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, TRAPOIDBERTable).VALUEDBColumn)
                End Get
                Set
                    [Set](DirectCast(_container, TRAPOIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Every instance of this table reports the same kind, AkteVorgangsBeteiligte.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.AkteVorgangsBeteiligte
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Row of the view: it shows ten of the table's columns and leaves out PKEY, REFPKEY and IDX.
    ''' Reads and writes go through the view's column properties, which stay Nothing until
    ''' CreateColumns has run. The container is cast with CType to TRAPOIDBERView, which throws
    ''' InvalidCastException if the row belongs to another view type.
    ''' </summary>
    Public Class TRAPOIDBERRowView
        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName sets the label that component-model consumers such as property grids and
        ''' data binding show for the property; here it equals the table column name.
        ''' </summary>
        <DisplayName("ID")>
        Public Property TRAPOIDBER_ID As String
            Get
                Return [Get](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDColumn, value)
            End Set
        End Property

        <DisplayName("IDFIC")>
        Public Property TRAPOIDBER_IDFIC As String
            Get
                Return [Get](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDFICColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDFICColumn, value)
            End Set
        End Property

        <DisplayName("IDQMODE")>
        Public Property TRAPOIDBER_IDQMODE As String
            Get
                Return [Get](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDQMODEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDQMODEColumn, value)
            End Set
        End Property

        <DisplayName("IDINFOCONDPARAM")>
        Public Property TRAPOIDBER_IDINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("IDDB")>
        Public Property TRAPOIDBER_IDDB As String
            Get
                Return [Get](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDDBColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This label is TRAPOIDBER_DESC, not the column name VALUE, so anything that binds or
        ''' shows by display name sees that text.
        ''' </summary>
        <DisplayName("TRAPOIDBER_DESC")>
        Public Property TRAPOIDBER_VALUE As String
            Get
                Return [Get](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("VALUEFIC")>
        Public Property TRAPOIDBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("VALUEQMODE")>
        Public Property TRAPOIDBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("VALUEINFOCONDPARAM")>
        Public Property TRAPOIDBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The label for VALUEDB is the plain text TRAPOIDBER, not the column name.
        ''' </summary>
        <DisplayName("TRAPOIDBER")>
        Public Property TRAPOIDBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEDBColumn, value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Every constructor passes the same view name, P5AKTE_TRAPOIDBER, to the base. This one builds
    ''' a view straight over a table, the case CreateView uses when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As TRAPOIDBERTable)
        MyBase.New("P5AKTE_TRAPOIDBER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the static type of parentRow. Each one
    ''' answers one branch of the table's CreateView, and the relation is passed through unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_TRAPOIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_TRAPOIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TRAPOIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_TRAPOIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TRAPOIDBERTable.TRAPOIDBERRow, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_TRAPOIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Rows of this view are TRAPOIDBERRowView, the type that NewRow(innerRow) creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(TRAPOIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Builds the view's columns on top of the table's columns, so each view column reads the same
    ''' data as its table column under a TRAPOIDBER_ prefixed name. The table is looked up in
    ''' _tables by "TRAPOIDBER", the name the table gives its base constructor. DirectCast throws if
    ''' that entry is of another type.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim t As TRAPOIDBERTable = DirectCast(_tables.Value("TRAPOIDBER"), TRAPOIDBERTable)
        ' Each view column wraps one table column and is stored in its field before being added,
        ' so the public column property and the Columns collection refer to the same object.
        _TRAPOIDBER_IDColumn = New ModelColumn(Of String, String)("TRAPOIDBER_ID", t.IDColumn, Nothing, Nothing)
        Columns.Add(_TRAPOIDBER_IDColumn)
        _TRAPOIDBER_IDFICColumn = New ModelColumn(Of String, String)("TRAPOIDBER_IDFIC", t.IDFICColumn, Nothing, Nothing)
        Columns.Add(_TRAPOIDBER_IDFICColumn)
        _TRAPOIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("TRAPOIDBER_IDQMODE", t.IDQMODEColumn, Nothing, Nothing)
        Columns.Add(_TRAPOIDBER_IDQMODEColumn)
        _TRAPOIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TRAPOIDBER_IDINFOCONDPARAM", t.IDINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_TRAPOIDBER_IDINFOCONDPARAMColumn)
        _TRAPOIDBER_IDDBColumn = New ModelColumn(Of String, String)("TRAPOIDBER_IDDB", t.IDDBColumn, Nothing, Nothing)
        Columns.Add(_TRAPOIDBER_IDDBColumn)

        ' The ID group is added before the VALUE group, which fixes the view's column order; PKEY,
        ' REFPKEY and IDX get no view column at all.
        _TRAPOIDBER_VALUEColumn = New ModelColumn(Of String, String)("TRAPOIDBER_VALUE", t.VALUEColumn, Nothing, Nothing)
        Columns.Add(_TRAPOIDBER_VALUEColumn)
        _TRAPOIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("TRAPOIDBER_VALUEFIC", t.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_TRAPOIDBER_VALUEFICColumn)
        _TRAPOIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("TRAPOIDBER_VALUEQMODE", t.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_TRAPOIDBER_VALUEQMODEColumn)
        _TRAPOIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TRAPOIDBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_TRAPOIDBER_VALUEINFOCONDPARAMColumn)
        _TRAPOIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("TRAPOIDBER_VALUEDB", t.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_TRAPOIDBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Backing fields for the view columns, assigned only in CreateColumns. The read-only
    ''' properties below hand them to TRAPOIDBERRowView.
    ''' </summary>
    Protected _TRAPOIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _TRAPOIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _TRAPOIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _TRAPOIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _TRAPOIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _TRAPOIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _TRAPOIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _TRAPOIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _TRAPOIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _TRAPOIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Returns Nothing if read before CreateColumns has run; the same holds for each column
    ''' property below.
    ''' </summary>
    Public ReadOnly Property TRAPOIDBER_IDColumn As ModelColumn(Of String, String)
        Get
            Return _TRAPOIDBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property TRAPOIDBER_IDFICColumn As ModelColumn(Of String, String)
        Get
            Return _TRAPOIDBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property TRAPOIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _TRAPOIDBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property TRAPOIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _TRAPOIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property TRAPOIDBER_IDDBColumn As ModelColumn(Of String, String)
        Get
            Return _TRAPOIDBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property TRAPOIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _TRAPOIDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property TRAPOIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _TRAPOIDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property TRAPOIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _TRAPOIDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property TRAPOIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _TRAPOIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property TRAPOIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _TRAPOIDBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in a row view bound to this view. CType throws InvalidCastException unless
    ''' innerRow is a TRAPOIDBERRow, so only rows of TRAPOIDBERTable can be wrapped.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New TRAPOIDBERRowView(Me, CType(innerRow, TRAPOIDBERTable.TRAPOIDBERRow))
    End Function
End Class
End Namespace
