' Models a sub table named C01TEXTEIDBER with fifteen typed columns, and a view over it named
' AKTE_C01TEXTEIDBER that can hang under an AKTE row or under a row of its own kind. The nested
' C01TEXTEIDBERTable owns the raw columns and creates C01TEXTEIDBERRow objects, writing each new
' row's RowIdentifier into its primary key column. CreateView picks the view constructor that
' matches the runtime type of the parent row. The view's CreateColumns looks the table up by name
' and wraps twelve of its columns, all but PKEY, REFPKEY and IDX, in view columns prefixed
' "C01TEXTEIDBER_". Table rows reach the view through NewRow, which wraps each one in a
' C01TEXTEIDBERRowView whose properties read and write through those view columns, and both row
' classes find their columns by casting their container, which fails if the container is of
' another type.
Option Explicit On
Option Infer Off
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Data
Imports System.Windows
Imports System.ComponentModel
Imports ObroFen.Classes
Imports PatConstants

Namespace BaseTypes.P6.AKTE
Partial Public Class C01TEXTEIDBERView
		Inherits ObroFen.Data.Specialized.ModelView

	#Region " View Columns"
		''' <summary>
		''' One view column per exposed table column; these fields are assigned only in
		''' CreateColumns, so they stay Nothing until it has run, and the properties and row view
		''' accessors that use them depend on that.
		''' </summary>
		Protected _C01TEXTEIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _C01TEXTEIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _C01TEXTEIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _C01TEXTEIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _C01TEXTEIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _C01TEXTEIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _C01TEXTEIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _C01TEXTEIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _C01TEXTEIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _C01TEXTEIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' ID1 and ID2 are the only columns that the table's AddColumns tags with a ColFunction
		''' extended property; here the view wraps them like any other column.
		''' </summary>
		Protected _C01TEXTEIDBER_ID1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _C01TEXTEIDBER_ID2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
	#End Region ' View Columns

	''' <summary>
	''' Builds the view straight over the given table with no parent row; CreateView uses this when
	''' the parent row is Nothing. Every constructor passes the same view name,
	''' "AKTE_C01TEXTEIDBER", to the base.
	''' </summary>
	Public Sub New(mt As C01TEXTEIDBERView.C01TEXTEIDBERTable)
		MyBase.New("AKTE_C01TEXTEIDBER", mt)
	End Sub
	''' <summary>
	''' Builds the view as children of an AKTE row view through the given relation; the next
	''' constructor does the same for a raw AKTE table row.
	''' </summary>
	Public Sub New(parentRow As AKTEView.AKTERowView, relation As ObroFen.Data.ModelRelation)
		MyBase.New("AKTE_C01TEXTEIDBER", parentRow, relation)
	End Sub
	Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ObroFen.Data.ModelRelation)
		MyBase.New("AKTE_C01TEXTEIDBER", parentRow, relation)
	End Sub
	''' <summary>
	''' This and the next constructor let the view hang under a row of its own type, either a row
	''' view or a raw table row, so C01TEXTEIDBER rows can be children of C01TEXTEIDBER rows through
	''' a relation.
	''' </summary>
	Public Sub New(parentRow As C01TEXTEIDBERView.C01TEXTEIDBERRowView, relation As ObroFen.Data.ModelRelation)
		MyBase.New("AKTE_C01TEXTEIDBER", parentRow, relation)
	End Sub
	Public Sub New(parentRow As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow, relation As ObroFen.Data.ModelRelation)
		MyBase.New("AKTE_C01TEXTEIDBER", parentRow, relation)
	End Sub

	#Region " CreateColumns"
	''' <summary>
	''' Wraps table columns in view columns and registers each one right after creating it. The
	''' Columns.Add calls follow the table's column order with PKEY, REFPKEY and IDX left out, so
	''' those three have no view column.
	''' </summary>
	Protected Overrides Sub CreateColumns()
	
		' Looks the table up under the key "C01TEXTEIDBER", the same name both table constructors
		' pass to their base; CType throws if the entry there is of another type.
		Dim _tableC01TEXTEIDBER As C01TEXTEIDBERView.C01TEXTEIDBERTable = CType(_tables.Value("C01TEXTEIDBER"), C01TEXTEIDBERView.C01TEXTEIDBERTable)
		' Each view column gets a prefixed name, here "C01TEXTEIDBER_ID", and the table column it
		' maps to; the two trailing arguments are Nothing for every column in this view.
		_C01TEXTEIDBER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_ID", _tableC01TEXTEIDBER.IDColumn, Nothing, Nothing)
		Columns.Add(_C01TEXTEIDBER_IDColumn)

		_C01TEXTEIDBER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_IDFIC", _tableC01TEXTEIDBER.IDFICColumn, Nothing, Nothing)
		Columns.Add(_C01TEXTEIDBER_IDFICColumn)

		_C01TEXTEIDBER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_IDQMODE", _tableC01TEXTEIDBER.IDQMODEColumn, Nothing, Nothing)
		Columns.Add(_C01TEXTEIDBER_IDQMODEColumn)

		_C01TEXTEIDBER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_IDINFOCONDPARAM", _tableC01TEXTEIDBER.IDINFOCONDPARAMColumn, Nothing, Nothing)
		Columns.Add(_C01TEXTEIDBER_IDINFOCONDPARAMColumn)

		_C01TEXTEIDBER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_IDDB", _tableC01TEXTEIDBER.IDDBColumn, Nothing, Nothing)
		Columns.Add(_C01TEXTEIDBER_IDDBColumn)

		_C01TEXTEIDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_VALUE", _tableC01TEXTEIDBER.VALUEColumn, Nothing, Nothing)
		Columns.Add(_C01TEXTEIDBER_VALUEColumn)

		_C01TEXTEIDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_VALUEFIC", _tableC01TEXTEIDBER.VALUEFICColumn, Nothing, Nothing)
		Columns.Add(_C01TEXTEIDBER_VALUEFICColumn)

		_C01TEXTEIDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_VALUEQMODE", _tableC01TEXTEIDBER.VALUEQMODEColumn, Nothing, Nothing)
		Columns.Add(_C01TEXTEIDBER_VALUEQMODEColumn)

		_C01TEXTEIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_VALUEINFOCONDPARAM", _tableC01TEXTEIDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
		Columns.Add(_C01TEXTEIDBER_VALUEINFOCONDPARAMColumn)

		_C01TEXTEIDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_VALUEDB", _tableC01TEXTEIDBER.VALUEDBColumn, Nothing, Nothing)
		Columns.Add(_C01TEXTEIDBER_VALUEDBColumn)

		' ID1 and ID2 are wrapped last, which matches their place at the end of the table's column
		' list.
		_C01TEXTEIDBER_ID1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_ID1", _tableC01TEXTEIDBER.ID1Column, Nothing, Nothing)
		Columns.Add(_C01TEXTEIDBER_ID1Column)

		_C01TEXTEIDBER_ID2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("C01TEXTEIDBER_ID2", _tableC01TEXTEIDBER.ID2Column, Nothing, Nothing)
		Columns.Add(_C01TEXTEIDBER_ID2Column)

	End Sub
 	#End Region
 
	#Region " View Columns properties"
	''' <summary>
	''' These read-only properties hand out the fields that CreateColumns assigned; the row view
	''' accessors go through them on every get and set.
	''' </summary>
	Public ReadOnly Property C01TEXTEIDBER_IDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Get
		Return _C01TEXTEIDBER_IDColumn
	End Get
	End Property
	Public ReadOnly Property C01TEXTEIDBER_IDFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Get
		Return _C01TEXTEIDBER_IDFICColumn
	End Get
	End Property
	Public ReadOnly Property C01TEXTEIDBER_IDQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Get
		Return _C01TEXTEIDBER_IDQMODEColumn
	End Get
	End Property
	Public ReadOnly Property C01TEXTEIDBER_IDINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Get
		Return _C01TEXTEIDBER_IDINFOCONDPARAMColumn
	End Get
	End Property
	Public ReadOnly Property C01TEXTEIDBER_IDDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Get
		Return _C01TEXTEIDBER_IDDBColumn
	End Get
	End Property
	Public ReadOnly Property C01TEXTEIDBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Get
		Return _C01TEXTEIDBER_VALUEColumn
	End Get
	End Property
	Public ReadOnly Property C01TEXTEIDBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Get
		Return _C01TEXTEIDBER_VALUEFICColumn
	End Get
	End Property
	Public ReadOnly Property C01TEXTEIDBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Get
		Return _C01TEXTEIDBER_VALUEQMODEColumn
	End Get
	End Property
	Public ReadOnly Property C01TEXTEIDBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Get
		Return _C01TEXTEIDBER_VALUEINFOCONDPARAMColumn
	End Get
	End Property
	Public ReadOnly Property C01TEXTEIDBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Get
		Return _C01TEXTEIDBER_VALUEDBColumn
	End Get
	End Property
	Public ReadOnly Property C01TEXTEIDBER_ID1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Get
		Return _C01TEXTEIDBER_ID1Column
	End Get
	End Property
	Public ReadOnly Property C01TEXTEIDBER_ID2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Get
		Return _C01TEXTEIDBER_ID2Column
	End Get
	End Property
	#End Region 	

	#Region " View rows"
	''' <summary>
	''' Casts the given table row to C01TEXTEIDBERRow and wraps it in a row view bound to this view;
	''' DirectCast throws InvalidCastException for any other row type.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		Return New C01TEXTEIDBERView.C01TEXTEIDBERRowView(Me, DirectCast(innerRow, C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow))
	End Function

	''' <summary>
	''' Reports the row view type, not the raw row type that the table's own RowType returns.
	''' </summary>
	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(C01TEXTEIDBERView.C01TEXTEIDBERRowView)
		End Get
	End Property
	Partial Public Class C01TEXTEIDBERRowView
		Inherits ObroFen.Data.ModelRowView

		''' <summary>
		''' Each accessor below casts _container to C01TEXTEIDBERView and passes the matching view
		''' column to the inherited Get or Set. DisplayName sets the label for the property, and for
		''' most properties that label is the table column name.
		''' </summary>
		<DisplayName("ID")> _
		Public Property C01TEXTEIDBER_ID() As String
		Get
			Return Me.Get(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDColumn, value)
		End Set
		End Property
		<DisplayName("IDFIC")> _
		Public Property C01TEXTEIDBER_IDFIC() As String
		Get
			Return Me.Get(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDFICColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDFICColumn, value)
		End Set
		End Property
		<DisplayName("IDQMODE")> _
		Public Property C01TEXTEIDBER_IDQMODE() As String
		Get
			Return Me.Get(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDQMODEColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDQMODEColumn, value)
		End Set
		End Property
		<DisplayName("IDINFOCONDPARAM")> _
		Public Property C01TEXTEIDBER_IDINFOCONDPARAM() As String
		Get
			Return Me.Get(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDINFOCONDPARAMColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDINFOCONDPARAMColumn, value)
		End Set
		End Property
		<DisplayName("IDDB")> _
		Public Property C01TEXTEIDBER_IDDB() As String
		Get
			Return Me.Get(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDDBColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDDBColumn, value)
		End Set
		End Property
		''' <summary>
		''' VALUE is the one property whose display name is "C01TEXTEIDBER_DESC" rather than its
		''' column name.
		''' </summary>
		<DisplayName("C01TEXTEIDBER_DESC")> _
		Public Property C01TEXTEIDBER_VALUE() As String
		Get
			Return Me.Get(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEColumn, value)
		End Set
		End Property
		<DisplayName("VALUEFIC")> _
		Public Property C01TEXTEIDBER_VALUEFIC() As String
		Get
			Return Me.Get(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEFICColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEFICColumn, value)
		End Set
		End Property
		<DisplayName("VALUEQMODE")> _
		Public Property C01TEXTEIDBER_VALUEQMODE() As String
		Get
			Return Me.Get(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEQMODEColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEQMODEColumn, value)
		End Set
		End Property
		<DisplayName("VALUEINFOCONDPARAM")> _
		Public Property C01TEXTEIDBER_VALUEINFOCONDPARAM() As String
		Get
			Return Me.Get(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEINFOCONDPARAMColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEINFOCONDPARAMColumn, value)
		End Set
		End Property
		''' <summary>
		''' VALUEDB displays under the bare table name "C01TEXTEIDBER", not under its column name.
		''' </summary>
		<DisplayName("C01TEXTEIDBER")> _
		Public Property C01TEXTEIDBER_VALUEDB() As String
		Get
			Return Me.Get(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEDBColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEDBColumn, value)
		End Set
		End Property
		<DisplayName("ID1")> _
		Public Property C01TEXTEIDBER_ID1() As String
		Get
			Return Me.Get(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_ID1Column)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_ID1Column, value)
		End Set
		End Property
		<DisplayName("ID2")> _
		Public Property C01TEXTEIDBER_ID2() As String
		Get
			Return Me.Get(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_ID2Column)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(DirectCast(_container, C01TEXTEIDBERView).C01TEXTEIDBER_ID2Column, value)
		End Set
		End Property
	End Class
	#End Region
End Class


Partial Public Class C01TEXTEIDBERView
    ''' <summary>
    ''' Holds the fifteen raw columns, creates the typed rows and reports itself as a sub table; its
    ''' rows are what the view wraps.
    ''' </summary>
    Public Class C01TEXTEIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

		#Region " Columns Definitions"
		''' <summary>
		''' Public ReadOnly fields can be assigned only inside this class's constructors, which is
		''' why both constructors repeat the same creation block.
		''' </summary>
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		''' <summary>
		''' IDX is the only Integer column; its constructor passes 0 as the second argument, where
		''' every String column passes Nothing.
		''' </summary>
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly ID1Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly ID2Column As ObroFen.Data.Generic.ModelColumn(Of String)
		#End Region ' Columns Definitions

        ''' <summary>
        ''' Protected, so only this class and derived ones can call it; Clone uses it, so a clone is
        ''' built without passing a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("C01TEXTEIDBER")

			#Region " Table Columns Creation"
			' PKEY is the only column with IsPKey set; InitRow fills the table's primary key
			' column on every new row.
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
			IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
			IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
			IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			ID1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("ID1", Nothing)
			ID2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("ID2", Nothing)
			#End Region ' Table Columns Creation
			' AddColumns adds the fields as they stand, so it must come after every field is
			' assigned; if it ran earlier it would add Nothing entries. InitClass then runs once
			' all columns are registered.
			AddColumns()

			InitClass()
        End Sub
		''' <summary>
		''' Builds the table as a child of an AKTE table, which it passes to the base constructor.
		''' Apart from that it matches the parameterless constructor step by step, so a column added
		''' to one must be added to the other.
		''' </summary>
		Public Sub New(parentTable As AKTEView.AKTETable)
			MyBase.New("C01TEXTEIDBER", parentTable)

			#Region " Table Columns Creation"
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
			IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
			IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
			IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			ID1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("ID1", Nothing)
			ID2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("ID2", Nothing)
			#End Region ' Table Columns Creation
			AddColumns()

			InitClass()
		End Sub
	
		''' <summary>
		''' Creates a fresh table through the protected constructor and hands it to the inherited
		''' InitClone, whose result is returned; this call gives the copy no AKTE parent table.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New C01TEXTEIDBERView.C01TEXTEIDBERTable())
        End Function
		
		#Region " AddColumn"
		''' <summary>
		''' Registers the columns in a fixed order, PKEY first and ID2 last; the view's
		''' CreateColumns follows the same order for the twelve columns it wraps.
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
			Columns.Add(ID1Column)
			' The ColFunction tag is set right after each column is added, and only on ID1 and
			' ID2; nothing else in this file reads it.
			ID1Column.ExtendedProperties("ColFunction") = "ID1"
			Columns.Add(ID2Column)
			ID2Column.ExtendedProperties("ColFunction") = "ID2"
		End Sub
		#End Region
        #Region " Get Views"
        ''' <summary>
        ''' Chooses the view constructor by the runtime type of parentRow. Nothing gives a view over
        ''' this table alone. An AKTE row view or raw row, or a C01TEXTEIDBER row view or raw row,
        ''' gives a child view under that row. Any other type falls through to the base CreateView.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            ' When there is no parent row, parentRelation is ignored, because the table-only
            ' constructor takes no relation.
            If parentRow Is Nothing Then
                Return New C01TEXTEIDBERView(Me)
            ElseIf TypeOf (parentRow) Is AKTEView.AKTERowView Then
                Return New C01TEXTEIDBERView(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
			ElseIf TypeOf (parentRow) Is AKTEView.AKTETable.AKTERow Then
				Return New C01TEXTEIDBERView(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
			ElseIf TypeOf (parentRow) Is C01TEXTEIDBERView.C01TEXTEIDBERRowView Then
                Return New C01TEXTEIDBERView(DirectCast(parentRow, C01TEXTEIDBERView.C01TEXTEIDBERRowView), parentRelation)
			ElseIf TypeOf (parentRow) Is C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow Then
				Return New C01TEXTEIDBERView(DirectCast(parentRow, C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow), parentRelation)
			End If
            ' Reached only when parentRow is not Nothing and matches none of the four types
            ' checked above.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        #End Region
        #Region " NewRow"
        ''' <summary>
        ''' Writes the row's RowIdentifier into the table's primary key column, then passes the row
        ''' on to the base InitRow and returns what it returns.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' This happens before MyBase.InitRow, so the base call receives a row that already
			' carries its key.
			result(Me.PrimaryKeyColumn) = result.RowIdentifier ' default value for primary key

            Return MyBase.InitRow(result)
        End Function
        ''' <summary>
        ''' Creates a C01TEXTEIDBERRow owned by this table and returns it after InitRow, which is
        ''' how every row made here gets its key.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New C01TEXTEIDBERRow(Me))
        End Function
		''' <summary>
		''' The table's row type is the raw C01TEXTEIDBERRow, while the view's RowType reports
		''' C01TEXTEIDBERRowView.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
			End Get
		End Property
		''' <summary>
		''' Marks this table as a SubTable for code that checks PatConstants.enumTableKind.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.SubTable
			End Get
		End Property
		''' <summary>
		''' Each property of this typed row casts _container to C01TEXTEIDBERTable and passes the
		''' matching column to the inherited Get or Set. Unlike the row view, it exposes all fifteen
		''' columns, including PKEY, REFPKEY and IDX.
		''' </summary>
		Public Class C01TEXTEIDBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As C01TEXTEIDBERView.C01TEXTEIDBERTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' Setting PKEY replaces the value InitRow wrote into the primary key column; PKEY is
			''' the only column with IsPKey set.
			''' </summary>
			Public Property PKEY() As String
			Get
				Return Me.Get(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).PKEYColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).PKEYColumn, value)
			End Set
			End Property
			Public Property REFPKEY() As String
			Get
				Return Me.Get(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).REFPKEYColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).REFPKEYColumn, value)
			End Set
			End Property
			''' <summary>
			''' IDX is read and written as Integer, matching its column type; every other property
			''' here is a String.
			''' </summary>
			Public Property IDX() As Integer
			Get
				Return Me.Get(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).IDXColumn)
			End Get
			Set(value As Integer)
				Me.Set(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).IDXColumn, value)
			End Set
			End Property
			Public Property ID() As String
			Get
				Return Me.Get(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).IDColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).IDColumn, value)
			End Set
			End Property
			Public Property IDFIC() As String
			Get
				Return Me.Get(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).IDFICColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).IDFICColumn, value)
			End Set
			End Property
			Public Property IDQMODE() As String
			Get
				Return Me.Get(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).IDQMODEColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).IDQMODEColumn, value)
			End Set
			End Property
			Public Property IDINFOCONDPARAM() As String
			Get
				Return Me.Get(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).IDINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).IDINFOCONDPARAMColumn, value)
			End Set
			End Property
			Public Property IDDB() As String
			Get
				Return Me.Get(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).IDDBColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).IDDBColumn, value)
			End Set
			End Property
			Public Property VALUE() As String
			Get
				Return Me.Get(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).VALUEColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).VALUEColumn, value)
			End Set
			End Property
			Public Property VALUEFIC() As String
			Get
				Return Me.Get(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).VALUEFICColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).VALUEFICColumn, value)
			End Set
			End Property
			Public Property VALUEQMODE() As String
			Get
				Return Me.Get(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).VALUEQMODEColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).VALUEQMODEColumn, value)
			End Set
			End Property
			Public Property VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).VALUEINFOCONDPARAMColumn, value)
			End Set
			End Property
			Public Property VALUEDB() As String
			Get
				Return Me.Get(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).VALUEDBColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).VALUEDBColumn, value)
			End Set
			End Property
			Public Property ID1() As String
			Get
				Return Me.Get(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).ID1Column)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).ID1Column, value)
			End Set
			End Property
			Public Property ID2() As String
			Get
				Return Me.Get(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).ID2Column)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, C01TEXTEIDBERView.C01TEXTEIDBERTable).ID2Column, value)
			End Set
			End Property

		End Class
        #End Region
    End Class
End Class


End Namespace
