' Provides a typed view over the HISTST02 table together with the nested table and row classes it
' is built on. The table defines eleven typed columns, registers them in a fixed order, and gives
' each new row a primary key taken from its row identifier. The view exposes five of those columns
' (COMPRESSIONTYPE, CONTENT, BOR, EOR, PERSISTMODE). CreateColumns finds the table under the key
' "HISTST02" and wraps each of those five table columns in a view column with a "HISTST02_"
' prefix. NewRow wraps each inner table row in a HISTST02RowView, whose properties read and write
' through the view's columns, and the table's CreateView chooses a view constructor from the
' runtime type of the parent row.
Namespace BaseTypes.PO.HIST
	Public Class HISTST02View
		Inherits ObroFen.Data.Specialized.ModelView
#Region "Construction"

	  ''' <summary>
	  ''' These view column fields stay Nothing until CreateColumns assigns them; the public Column
	  ''' properties and every HISTST02RowView accessor read them, so they fail before that point.
	  ''' </summary>
	  Protected _HISTST02_COMPRESSIONTYPEColumn As ObroFen.Data.Generic.ModelColumn(of Integer, Integer)
		Protected _HISTST02_CONTENTColumn As ObroFen.Data.Generic.ModelColumn(of Byte(), Byte())
		Protected _HISTST02_BORColumn As ObroFen.Data.Generic.ModelColumn(of Date, Date)
		Protected _HISTST02_EORColumn As ObroFen.Data.Generic.ModelColumn(of Date, Date)
		Protected _HISTST02_PERSISTMODEColumn As ObroFen.Data.Generic.ModelColumn(of Integer, Integer)

	''' <summary>
		''' Initializes a new instance of a view that is not connected to a parent relation
		''' </summary>
		Public Sub New(ByVal mt As HISTST02Table)
			' Builds a standalone view named "HIST_HISTST02" directly over the given table, with
			' no parent relation; the table's CreateView uses this constructor when it gets no
			' parent row.
			MyBase.New("HIST_HISTST02", mt)
		End Sub
		''' <summary>
		''' Initializes a new instance of a view that is part of a relation.
		''' </summary>
	''' <param name="parentRow">Row being parent of the relation.</param>
	    ''' <param name="relation">Relation descriptor this view references</param>
	    Public Sub New(ByVal parentRow As HISTView.HISTRowView, ByVal relation As ObroFen.Data.ModelRelation)
			' The four relation constructors differ only in the parent row type they accept, and
			' each forwards the same view name. HISTST02Table.CreateView picks one by testing the
			' parent row's runtime type.
			MyBase.New("HIST_HISTST02", parentRow, relation)
    End Sub
		''' <summary>
		''' Initializes a new instance of a view that is part of a relation.
	''' </summary>
	''' <param name="parentRow">Row being parent of the relation.</param>
    ''' <param name="relation">Relation descriptor this view references</param>
     Public Sub New(ByVal parentRow As HISTView.HISTTable.HISTRow, ByVal relation As ObroFen.Data.ModelRelation)
		 MyBase.New("HIST_HISTST02", parentRow, relation)
	    End Sub
    ''' <summary>
		''' Initializes a new instance of a view that is part of a relation.
		''' </summary>
	''' <param name="parentRow">Row being parent of the relation.</param>
	    ''' <param name="relation">Relation descriptor this view references</param>
	    Public Sub New(ByVal parentRow As HISTST02View.HISTST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
			' A HISTST02 row can itself be the parent here, so a HISTST02 view can sit beneath a
			' row of the same table through a relation.
			MyBase.New("HIST_HISTST02", parentRow, relation)
    End Sub
		''' <summary>
		''' Initializes a new instance of a view that is part of a relation.
	''' </summary>
	''' <param name="parentRow">Row being parent of the relation.</param>
    ''' <param name="relation">Relation descriptor this view references</param>
     Public Sub New(ByVal parentRow As HISTST02View.HISTST02Table.HISTST02Row, ByVal relation As ObroFen.Data.ModelRelation)
		 MyBase.New("HIST_HISTST02", parentRow, relation)
	    End Sub
    ''' <summary>
    ''' The lookup key "HISTST02" matches the name the table passes to its base constructor. If
    ''' _tables has no entry, CType yields Nothing and the first t.… access throws a
    ''' NullReferenceException. An entry of another type makes CType throw an InvalidCastException.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
		Dim t As HISTST02Table = CType(_tables("HISTST02"), HISTST02Table)
		' Each view column is bound to its table column, and CType(Nothing, T) gives the type's
		' default as the last argument: 0 for the Integer columns, Nothing for CONTENT, and
		' Date.MinValue (1/1/0001) for BOR and EOR.
		_HISTST02_COMPRESSIONTYPEColumn = New ObroFen.Data.Generic.ModelColumn(of Integer, Integer)("HISTST02_COMPRESSIONTYPE", 
				t.COMPRESSIONTYPEColumn, Nothing, CType(Nothing, Integer))
		' The order of these Columns.Add calls sets the view's column order: COMPRESSIONTYPE,
		' CONTENT, BOR, EOR, PERSISTMODE.
		Columns.Add(_HISTST02_COMPRESSIONTYPEColumn)
		_HISTST02_CONTENTColumn = New ObroFen.Data.Generic.ModelColumn(of Byte(), Byte())("HISTST02_CONTENT", 
				t.CONTENTColumn, Nothing, CType(Nothing, Byte()))
		Columns.Add(_HISTST02_CONTENTColumn)
		_HISTST02_BORColumn = New ObroFen.Data.Generic.ModelColumn(of Date, Date)("HISTST02_BOR", 
				t.BORColumn, Nothing, CType(Nothing, Date))
		Columns.Add(_HISTST02_BORColumn)
		_HISTST02_EORColumn = New ObroFen.Data.Generic.ModelColumn(of Date, Date)("HISTST02_EOR", 
				t.EORColumn, Nothing, CType(Nothing, Date))
		Columns.Add(_HISTST02_EORColumn)
		_HISTST02_PERSISTMODEColumn = New ObroFen.Data.Generic.ModelColumn(of Integer, Integer)("HISTST02_PERSISTMODE", 
				t.PERSISTMODEColumn, Nothing, CType(Nothing, Integer))
		Columns.Add(_HISTST02_PERSISTMODEColumn)
	End Sub
#End Region
#Region "Columns"

	''' <summary>
	''' Returns the field that CreateColumns filled; the result is Nothing if read before that
	''' method has run.
	''' </summary>
	Public ReadOnly Property HISTST02_COMPRESSIONTYPEColumn As ObroFen.Data.Generic.ModelColumn(of Integer, Integer)
		Get
			Return _HISTST02_COMPRESSIONTYPEColumn
		End Get
	End Property
	Public ReadOnly Property HISTST02_CONTENTColumn As ObroFen.Data.Generic.ModelColumn(of Byte(), Byte())
		Get
			Return _HISTST02_CONTENTColumn
		End Get
	End Property
	Public ReadOnly Property HISTST02_BORColumn As ObroFen.Data.Generic.ModelColumn(of Date, Date)
		Get
			Return _HISTST02_BORColumn
		End Get
	End Property
	Public ReadOnly Property HISTST02_EORColumn As ObroFen.Data.Generic.ModelColumn(of Date, Date)
		Get
			Return _HISTST02_EORColumn
		End Get
	End Property
	Public ReadOnly Property HISTST02_PERSISTMODEColumn As ObroFen.Data.Generic.ModelColumn(of Integer, Integer)
		Get
			Return _HISTST02_PERSISTMODEColumn
		End Get
	End Property
#End Region
#Region "NewRow"
	''' <summary>
	''' The inner row is cast to HISTST02Row, so passing any other row type throws an
	''' InvalidCastException instead of producing a row view.
	''' </summary>
	Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
		Return New HISTST02RowView(Me, CType(innerRow, HISTST02Table.HISTST02Row))
	End Function
#End Region
#Region "Row type"
	''' <summary>
	''' Reports the row view class, not the table's HISTST02Row, as the row type of this view.
	''' </summary>
	Public Overrides ReadOnly Property RowType As System.Type
		Get
            Return GetType(HISTST02RowView)
		End Get
	End Property
#End Region
#Region "Table access"
    ''' <summary>Provides type-safe access to the underlying <see cref="ModelTable"/>.</summary>
      Public Class HISTST02Table
	  Inherits ObroFen.Data.Specialized.ModelTable
		''' <summary>
		''' These column fields are ReadOnly and are assigned only in the two constructors, so a
		''' table's column set is fixed once it is built.
		''' </summary>
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(of String)
		Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(of String)
		Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(of String)
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(of String)
		Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(of String)
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(of Integer)
		Public ReadOnly COMPRESSIONTYPEColumn As ObroFen.Data.Generic.ModelColumn(of Integer)
		Public ReadOnly CONTENTColumn As ObroFen.Data.Generic.ModelColumn(of Byte())
		Public ReadOnly BORColumn As ObroFen.Data.Generic.ModelColumn(of Date)
		Public ReadOnly EORColumn As ObroFen.Data.Generic.ModelColumn(of Date)
		Public ReadOnly PERSISTMODEColumn As ObroFen.Data.Generic.ModelColumn(of Integer)
	    #Region "Construction"
		    ''' <summary>
		    ''' Clone uses this parameterless constructor. The columns must be created before
		    ''' AddColumns runs; otherwise AddColumns would register Nothing entries. InitClass runs
		    ''' last, after all columns are in place.
		    ''' </summary>
		    Protected Sub New()
				MyBase.New("HISTST02")
				' PKEY is the only column created with IsPKey set to True.
				PKEYColumn = New ObroFen.Data.Generic.ModelColumn(of String)("PKEY", Nothing) With {.IsPKey = True}
				USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(of String)("USERDATZUIDBER", Nothing)
				USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(of String)("USERDATAENIDBER", Nothing)
				REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(of String)("REFPKEY", Nothing)
				REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(of String)("REFPKEYMAIN", Nothing)
				' IDX, COMPRESSIONTYPE and PERSISTMODE are created with 0 as their second
				' argument; every other column gets Nothing there.
				IDXColumn = New ObroFen.Data.Generic.ModelColumn(of Integer)("IDX", 0)
				COMPRESSIONTYPEColumn = New ObroFen.Data.Generic.ModelColumn(of Integer)("COMPRESSIONTYPE", 0)
				CONTENTColumn = New ObroFen.Data.Generic.ModelColumn(of Byte())("CONTENT", Nothing)
				BORColumn = New ObroFen.Data.Generic.ModelColumn(of Date)("BOR", Nothing)
				EORColumn = New ObroFen.Data.Generic.ModelColumn(of Date)("EOR", Nothing)
				PERSISTMODEColumn = New ObroFen.Data.Generic.ModelColumn(of Integer)("PERSISTMODE", 0)
				AddColumns()
				InitClass()
			End Sub
	  	  	  ''' <summary>
	  	  	  ''' Creates the same eleven columns, in the same order, as the parameterless
	  	  	  ''' constructor, but attaches the table to a parent HIST table. A column added to one
	  	  	  ''' constructor has to be added to the other as well.
	  	  	  ''' </summary>
	  	  	  Public Sub New(ByVal parentTable As HISTView.HISTTable) 
				  MyBase.New("HISTST02", parentTable)
		      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(of String)("PKEY", Nothing) With {.IsPKey = True}
		      USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(of String)("USERDATZUIDBER", Nothing)
		      USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(of String)("USERDATAENIDBER", Nothing)
		      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(of String)("REFPKEY", Nothing)
		      REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(of String)("REFPKEYMAIN", Nothing)
		      IDXColumn = New ObroFen.Data.Generic.ModelColumn(of Integer)("IDX", 0)
		      COMPRESSIONTYPEColumn = New ObroFen.Data.Generic.ModelColumn(of Integer)("COMPRESSIONTYPE", 0)
		      CONTENTColumn = New ObroFen.Data.Generic.ModelColumn(of Byte())("CONTENT", Nothing)
		      BORColumn = New ObroFen.Data.Generic.ModelColumn(of Date)("BOR", Nothing)
		      EORColumn = New ObroFen.Data.Generic.ModelColumn(of Date)("EOR", Nothing)
		      PERSISTMODEColumn = New ObroFen.Data.Generic.ModelColumn(of Integer)("PERSISTMODE", 0)
		      AddColumns()
		      InitClass()
		  End Sub
	  ''' <summary>
	  ''' The clone comes from the protected constructor, so it is built without a parent table
	  ''' before InitClone runs on it.
	  ''' </summary>
	  Public Overrides Function Clone() As ObroFen.Data.ModelTable
		      Return InitClone(New HISTST02Table)
		  End Function
	  ''' <summary>
	  ''' The order of these calls fixes the table's column order. PKEY comes first and the five
	  ''' columns the view exposes come last.
	  ''' </summary>
	  Protected Sub AddColumns()
		      Columns.Add(PKEYColumn)
		      Columns.Add(USERDATZUIDBERColumn)
		      Columns.Add(USERDATAENIDBERColumn)
		      Columns.Add(REFPKEYColumn)
		      Columns.Add(REFPKEYMAINColumn)
		      Columns.Add(IDXColumn)
		      Columns.Add(COMPRESSIONTYPEColumn)
		      Columns.Add(CONTENTColumn)
		      Columns.Add(BORColumn)
		      Columns.Add(EORColumn)
		      Columns.Add(PERSISTMODEColumn)
		  End Sub
		    ''' <summary>
		    ''' Chooses a view constructor from the parent row's runtime type. For example, a
		    ''' HISTView.HISTRowView parent goes to the constructor taking that type. If parentRow
		    ''' is Nothing, the result is a standalone view and parentRelation is ignored. Any
		    ''' parent type not listed falls through to the base implementation.
		    ''' </summary>
		    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			If parentRow Is Nothing Then
				Return New HISTST02View(Me)
			ElseIf TypeOf(parentRow) Is HISTView.HISTRowView Then
				Return New HISTST02View(CType(parentRow, HISTView.HISTRowView), parentRelation)
			ElseIf TypeOf(parentRow) Is HISTView.HISTTable.HISTRow Then
				Return New HISTST02View(CType(parentRow, HISTView.HISTTable.HISTRow), parentRelation)
			ElseIf TypeOf(parentRow) Is HISTST02View.HISTST02RowView Then
				Return New HISTST02View(CType(parentRow, HISTST02View.HISTST02RowView), parentRelation)
			ElseIf TypeOf(parentRow) Is HISTST02View.HISTST02Table.HISTST02Row Then
				Return New HISTST02View(CType(parentRow, HISTST02View.HISTST02Table.HISTST02Row), parentRelation)
			End If
			Return MyBase.CreateView(parentRelation, parentRow)
		End Function
		''' <summary>
		''' Writes the row's RowIdentifier into the primary key column. Because NewRow routes every
		''' row it creates through here, each such row already has its key filled in when it is
		''' returned.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return InitRow(New HISTST02Row(Me))
		End Function
		''' <summary>
		''' Unlike the view's RowType, this reports the raw table row class.
		''' </summary>
		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(HISTST02Row)
			End Get
		End Property
		''' <summary>
		''' Marks the table as a content table in the PatConstants table kind enumeration.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.TableType_Content
			End Get
		End Property
	  #End Region
	  #Region "Row"
	  	  ''' <summary>
	  	  ''' Each property casts _container to HISTST02Table on every get and set, so a row placed
	  	  ''' in a container of another type throws an InvalidCastException on first access.
	  	  ''' </summary>
	  	  Public Class HISTST02Row
	  	  Inherits ObroFen.Data.ModelRow
		    Public Sub New(ByVal table As HISTST02Table)
		        MyBase.New(table)
		  End Sub
	          ''' <summary>
	          ''' Gives typed access to PKEY. InitRow sets this key for rows created through NewRow,
	          ''' so overwriting it changes the row's key.
	          ''' </summary>
	          Public Property PKEY As String
			Get
				Return [Get](CType(_container, HISTST02Table).PKEYColumn)
			End Get
			Set
				[Set](CType(_container, HISTST02Table).PKEYColumn, Value)
			End Set
	          End Property
	          Public Property USERDATZUIDBER As String
			Get
				Return [Get](CType(_container, HISTST02Table).USERDATZUIDBERColumn)
			End Get
			Set
				[Set](CType(_container, HISTST02Table).USERDATZUIDBERColumn, Value)
			End Set
	          End Property
	          Public Property USERDATAENIDBER As String
			Get
				Return [Get](CType(_container, HISTST02Table).USERDATAENIDBERColumn)
			End Get
			Set
				[Set](CType(_container, HISTST02Table).USERDATAENIDBERColumn, Value)
			End Set
	          End Property
	          Public Property REFPKEY As String
			Get
				Return [Get](CType(_container, HISTST02Table).REFPKEYColumn)
			End Get
			Set
				[Set](CType(_container, HISTST02Table).REFPKEYColumn, Value)
			End Set
	          End Property
	          Public Property REFPKEYMAIN As String
			Get
				Return [Get](CType(_container, HISTST02Table).REFPKEYMAINColumn)
			End Get
			Set
				[Set](CType(_container, HISTST02Table).REFPKEYMAINColumn, Value)
			End Set
	          End Property
	          Public Property IDX As Integer
			Get
				Return [Get](CType(_container, HISTST02Table).IDXColumn)
			End Get
			Set
				[Set](CType(_container, HISTST02Table).IDXColumn, Value)
			End Set
	          End Property
	          Public Property COMPRESSIONTYPE As Integer
			Get
				Return [Get](CType(_container, HISTST02Table).COMPRESSIONTYPEColumn)
			End Get
			Set
				[Set](CType(_container, HISTST02Table).COMPRESSIONTYPEColumn, Value)
			End Set
	          End Property
	          Public Property CONTENT As Byte()
			Get
				Return [Get](CType(_container, HISTST02Table).CONTENTColumn)
			End Get
			Set
				[Set](CType(_container, HISTST02Table).CONTENTColumn, Value)
			End Set
	          End Property
	          Public Property BOR As Date
			Get
				Return [Get](CType(_container, HISTST02Table).BORColumn)
			End Get
			Set
				[Set](CType(_container, HISTST02Table).BORColumn, Value)
			End Set
	          End Property
	          Public Property EOR As Date
			Get
				Return [Get](CType(_container, HISTST02Table).EORColumn)
			End Get
			Set
				[Set](CType(_container, HISTST02Table).EORColumn, Value)
			End Set
	          End Property
	          Public Property PERSISTMODE As Integer
			Get
				Return [Get](CType(_container, HISTST02Table).PERSISTMODEColumn)
			End Get
			Set
				[Set](CType(_container, HISTST02Table).PERSISTMODEColumn, Value)
			End Set
	          End Property
	    End Class
	  #End Region
	End Class
#End Region
	''' <summary>
	''' Row view over a HISTST02Row. Each property casts the container to HISTST02View, takes that
	''' view's column and narrows it to the single-parameter ModelColumn type before calling [Get]
	''' or [Set]. Only the five view columns are reachable here; PKEY, IDX and the reference columns
	''' can only be accessed through HISTST02Row.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
	Public Class HISTST02RowView
		Inherits ObroFen.Data.ModelRowView
 

		''' <summary>
		''' The DisplayName attribute shows the unprefixed column name to bound components, while
		''' the property itself keeps the "HISTST02_" prefix used by the view column.
		''' </summary>
		<System.ComponentModel.DisplayName("COMPRESSIONTYPE")>
		Public Property HISTST02_COMPRESSIONTYPE As Integer
			Get
				Return [Get](CType(CType(_container, HISTST02View).HISTST02_COMPRESSIONTYPEColumn, ObroFen.Data.Generic.ModelColumn(of Integer)))
			End Get
			Set(ByVal value As Integer)
				[Set](CType(CType(_container, HISTST02View).HISTST02_COMPRESSIONTYPEColumn, ObroFen.Data.Generic.ModelColumn(of Integer)), value)
			End Set
		End Property
		''' <summary>
		''' CONTENT is a byte array, so the getter hands back whatever array reference [Get]
		''' returns.
		''' </summary>
		<System.ComponentModel.DisplayName("CONTENT")>
		Public Property HISTST02_CONTENT As Byte()
			Get
				Return [Get](CType(CType(_container, HISTST02View).HISTST02_CONTENTColumn, ObroFen.Data.Generic.ModelColumn(of Byte())))
			End Get
			Set(ByVal value As Byte())
				[Set](CType(CType(_container, HISTST02View).HISTST02_CONTENTColumn, ObroFen.Data.Generic.ModelColumn(of Byte())), value)
			End Set
		End Property
		''' <summary>
		''' BOR and EOR, like the other value-type properties, fall back to the view column default
		''' given in CreateColumns, here Date.MinValue.
		''' </summary>
		<System.ComponentModel.DisplayName("BOR")>
		Public Property HISTST02_BOR As Date
			Get
				Return [Get](CType(CType(_container, HISTST02View).HISTST02_BORColumn, ObroFen.Data.Generic.ModelColumn(of Date)))
			End Get
			Set(ByVal value As Date)
				[Set](CType(CType(_container, HISTST02View).HISTST02_BORColumn, ObroFen.Data.Generic.ModelColumn(of Date)), value)
			End Set
		End Property
		<System.ComponentModel.DisplayName("EOR")>
		Public Property HISTST02_EOR As Date
			Get
				Return [Get](CType(CType(_container, HISTST02View).HISTST02_EORColumn, ObroFen.Data.Generic.ModelColumn(of Date)))
			End Get
			Set(ByVal value As Date)
				[Set](CType(CType(_container, HISTST02View).HISTST02_EORColumn, ObroFen.Data.Generic.ModelColumn(of Date)), value)
			End Set
		End Property
		<System.ComponentModel.DisplayName("PERSISTMODE")>
		Public Property HISTST02_PERSISTMODE As Integer
			Get
				Return [Get](CType(CType(_container, HISTST02View).HISTST02_PERSISTMODEColumn, ObroFen.Data.Generic.ModelColumn(of Integer)))
			End Get
			Set(ByVal value As Integer)
				[Set](CType(CType(_container, HISTST02View).HISTST02_PERSISTMODEColumn, ObroFen.Data.Generic.ModelColumn(of Integer)), value)
			End Set
		End Property
	End Class
	End Class
End Namespace
