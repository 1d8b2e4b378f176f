Imports ObroFen.Data

Namespace PI.CANA


	''' <summary>
	''' Typed view over COMBOBOXDEF_VALUEST00Table. A parent may be a COMBOBOXDEF row or row view,
	''' or a row or row view of this same type. CreateView in the nested table chooses among these
	''' constructors.
	''' </summary>
	Public Class COMBOBOXDEF_VALUEST00View

		Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEF_VALUEST00View


#Region " Constructors "

		''' <summary>Use this constructor to create a ModelView from an ModelTable</summary>
		Public Sub New(mt As COMBOBOXDEF_VALUEST00Table)
			MyBase.New(mt)
		End Sub


		''' <summary>Use this constructor to create a ModelView of a kind of ModelTable with a given relation to a parent row</summary>
		Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		''' <summary>
		''' Takes the plain table row as well as its row view, so a view can be built under a parent
		''' row that is not wrapped in a view.
		''' </summary>
		Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		''' <summary>
		''' Parent of this view's own row view type, used when this table is nested under itself.
		''' </summary>
		Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
#End Region ' Constructors


		''' <summary>
		''' Always True, whatever the rows or the parent relation.
		''' </summary>
		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property

#Region " Standard Methods "
#Region " NewRow "
		''' <summary>This method has to be overwritten to create the right rowview, especially when the views are nested (views over views). Overriding enables type safe access to all members.</summary>
		''' <remarks>Be careful when overriding the return type "System.Type" must match, as this method is also used in InitRow(ModelRow). The easiest way to implement this method is to copy/paste the following code.</remarks>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			' CType throws InvalidCastException when innerRow is a non-null row of another type.
			' Rows given to this view must therefore be COMBOBOXDEF_VALUEST00Row, as made by the
			' table NewRow.
			Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView(Me, CType(innerRow, PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
		End Function

		''' <summary>
		''' Must name the type that NewRow(innerRow) returns, not the inner table row type.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView)
			End Get
		End Property
#End Region ' NewRow

#End Region ' Standard Methods

#Region "Table"
		''' <summary>
		''' Table of the ModelView
		''' </summary>
		Public Class COMBOBOXDEF_VALUEST00Table

			Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table


#Region "Default Constructor"
			''' <summary>
			''' Protected, so only Clone and derived classes can build a table without a parent
			''' table.
			''' </summary>
			Protected Sub New()
				MyBase.New()
			End Sub
#End Region ' Default Constructor

			''' <summary>
			''' Constructor using a parent table
			''' </summary>
			''' <remarks>This constructor is used by the generated CreateChildTables method in the immediate parent table</remarks>
			Public Sub New(ByVal parentTable As PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFTable)
				' The parent must be a COMBOBOXDEFTable, matching the COMBOBOXDEF parents the view
				' constructors accept.
				MyBase.New(parentTable)
			End Sub

#Region " Standard Methods "
			''' <summary>This method needs to be overwritten to creates a new table instance with the right type.</summary>
			Public Overrides Function Clone() As ModelTable
				' The clone is built through the protected parameterless constructor, so it gets
				' no parent table at construction. InitClone receives it, and its result is
				' returned.
				Return Me.InitClone(New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table())
			End Function

#Region " CreateView "
			''' <summary>
			''' CreateView method has to be overwritten to create the right type of views related to this table.  This is necessary to enable type safe code when working with views over nested tables (views over views)
			''' </summary>
			''' <remarks>Be careful when overriding the parentRow type must be chain compatible with the type defined in the parent table as this method is also used by the parent table(s). The easiest way to implement this method is to copy/paste the following code.</remarks>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
				' A null parent means no parent relation applies, so the view covers this whole
				' table and parentRelation is ignored.
				If parentRow Is Nothing Then
					Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View(Me)
				ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFRowView Then
					Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View(CType(parentRow, PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
				ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
					Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View( _
						CType(parentRow, PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), _
						parentRelation)
				ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then
					' A row view of this same type is accepted as parent, so a view of this table
					' can be nested under one of its own rows.
					Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View(CType(parentRow, PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
				ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
					Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View( _
						CType(parentRow, PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), _
						parentRelation)
				Else
					' Any other parent type goes to the base implementation. Each branch above
					' needs a matching constructor in the view, so adding a parent type means
					' adding both.
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function
#End Region ' CreateView

#Region " NewRow "
			''' <summary>This method has to be overwritten to create the right row, especially when this table has a ModelRowChangeEvent</summary>
			''' <remarks>Be careful when overriding the return type "System.Type" must match, as this method is also used in InitRow(ModelRow). The easiest way to implement this method is to copy/paste the following code.</remarks>
			Public Overrides Function NewRow() As ModelRowBase
				' This is the row type that the view NewRow(innerRow) casts to. The row is built
				' against this table and passed through InitRow before it is returned.
				Return Me.InitRow(New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row(Me))
			End Function

			''' <summary>
			''' Must name the type that the table NewRow builds, which the view casts inner rows to.
			''' </summary>
			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
				End Get
			End Property

#End Region ' NewRow
#End Region ' Standard Methods

#Region "Row"
			''' <summary>
			''' row of the ModelView
			''' </summary>
			Public Class COMBOBOXDEF_VALUEST00Row

				Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row

				''' <summary>
				''' Constructor using related table
				''' </summary>
				''' <remarks>This constructor is used by the NewRow method in the related table</remarks>
				Public Sub New(ByVal table As PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)
					' Requires the typed table, so this row can only be created against a
					' COMBOBOXDEF_VALUEST00Table or a class derived from it.
					MyBase.New(table)
				End Sub


			End Class    ' COMBOBOXDEF_VALUEST00Row
#End Region ' Row


		End Class    ' COMBOBOXDEF_VALUEST00Table
#End Region ' Table

#Region "RowView"
		''' <summary>
		''' row view of the ModelView
		''' </summary>
		Public Class COMBOBOXDEF_VALUEST00RowView

			Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView


			''' <summary>
			''' Constructor using containing ModelView
			''' </summary>
			''' <remarks>This constructor is used by the generated CreateChildViews method in the immediate parent view or parent row view</remarks>
			Public Sub New(ByVal container As PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View, ByVal innerRow As PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
				' The typed view and typed table row taken here are exactly the pair that
				' NewRow(innerRow) supplies.
				MyBase.New(container, innerRow)
			End Sub


		End Class    ' COMBOBOXDEF_VALUEST00RowView
#End Region ' RowView

	End Class    ' COMBOBOXDEF_VALUEST00View

    ''' <summary>
    ''' Typed view over COMBOBOXDEF_VALUEST01Table, with the same parent rules as the T00 view: a
    ''' COMBOBOXDEF row or row view, or one of its own type.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST01View

        Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEF_VALUEST01View


#Region " Constructors "

        ''' <summary>Use this constructor to create a ModelView from an ModelTable</summary>
        Public Sub New(mt As COMBOBOXDEF_VALUEST01Table)
            MyBase.New(mt)
        End Sub


        ''' <summary>Use this constructor to create a ModelView of a kind of ModelTable with a given relation to a parent row</summary>
        Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region ' Constructors


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

#Region " Standard Methods "
#Region " NewRow "
        ''' <summary>This method has to be overwritten to create the right rowview, especially when the views are nested (views over views). Overriding enables type safe access to all members.</summary>
        ''' <remarks>Be careful when overriding the return type "System.Type" must match, as this method is also used in InitRow(ModelRow). The easiest way to implement this method is to copy/paste the following code.</remarks>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Throws InvalidCastException for a non-null innerRow that is not a
            ' COMBOBOXDEF_VALUEST01Row.
            Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView(Me, CType(innerRow, PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView)
            End Get
        End Property
#End Region ' NewRow

#End Region ' Standard Methods

#Region "Table"
        ''' <summary>
        ''' Table of the ModelView
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST01Table

            Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table


#Region "Default Constructor"
            Protected Sub New()
                MyBase.New()
            End Sub
#End Region ' Default Constructor

            ''' <summary>
            ''' Constructor using a parent table
            ''' </summary>
            ''' <remarks>This constructor is used by the generated CreateChildTables method in the immediate parent table</remarks>
            Public Sub New(ByVal parentTable As PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFTable)
                ' The parent must be a COMBOBOXDEFTable, as for the T00 table.
                MyBase.New(parentTable)
            End Sub

#Region " Standard Methods "
            ''' <summary>This method needs to be overwritten to creates a new table instance with the right type.</summary>
            Public Overrides Function Clone() As ModelTable
                ' Built without a parent table through the protected constructor, then handed to
                ' InitClone.
                Return Me.InitClone(New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table())
            End Function

#Region " CreateView "
            ''' <summary>
            ''' CreateView method has to be overwritten to create the right type of views related to this table.  This is necessary to enable type safe code when working with views over nested tables (views over views)
            ''' </summary>
            ''' <remarks>Be careful when overriding the parentRow type must be chain compatible with the type defined in the parent table as this method is also used by the parent table(s). The easiest way to implement this method is to copy/paste the following code.</remarks>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' A null parent gives a view over this whole table, and parentRelation is ignored.
                If parentRow Is Nothing Then
                    Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View(Me)
                ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View(CType(parentRow, PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View( _
                        CType(parentRow, PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), _
                        parentRelation)
                ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
                    ' A row view of this same type as parent lets a view of this table nest under
                    ' one of its own rows.
                    Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View(CType(parentRow, PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
                    Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View( _
                        CType(parentRow, PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), _
                        parentRelation)
                Else
                    ' Unlisted parent types go to the base implementation. A new parent type needs
                    ' both a branch here and a matching view constructor.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function
#End Region ' CreateView

#Region " NewRow "
            ''' <summary>This method has to be overwritten to create the right row, especially when this table has a ModelRowChangeEvent</summary>
            ''' <remarks>Be careful when overriding the return type "System.Type" must match, as this method is also used in InitRow(ModelRow). The easiest way to implement this method is to copy/paste the following code.</remarks>
            Public Overrides Function NewRow() As ModelRowBase
                ' Builds the row type that the view NewRow(innerRow) casts to, and passes it
                ' through InitRow.
                Return Me.InitRow(New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
                End Get
            End Property

#End Region ' NewRow
#End Region ' Standard Methods

#Region "Row"
            ''' <summary>
            ''' row of the ModelView
            ''' </summary>
            Public Class COMBOBOXDEF_VALUEST01Row

                Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row

                ''' <summary>
                ''' Constructor using related table
                ''' </summary>
                ''' <remarks>This constructor is used by the NewRow method in the related table</remarks>
                Public Sub New(ByVal table As PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table)
                    MyBase.New(table)
                End Sub


            End Class    ' COMBOBOXDEF_VALUEST01Row
#End Region ' Row


        End Class    ' COMBOBOXDEF_VALUEST01Table
#End Region ' Table

#Region "RowView"
        ''' <summary>
        ''' row view of the ModelView
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST01RowView

            Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView


            ''' <summary>
            ''' Constructor using containing ModelView
            ''' </summary>
            ''' <remarks>This constructor is used by the generated CreateChildViews method in the immediate parent view or parent row view</remarks>
            Public Sub New(ByVal container As PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View, ByVal innerRow As PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
                MyBase.New(container, innerRow)
            End Sub


        End Class    ' COMBOBOXDEF_VALUEST01RowView
#End Region ' RowView

    End Class    ' COMBOBOXDEF_VALUEST01View

    ''' <summary>
    ''' Typed view over COMBOBOXDEF_VALUEST02Table, with the same parent rules as T00 and T01.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST02View

        Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEF_VALUEST02View


#Region " Constructors "

        ''' <summary>Use this constructor to create a ModelView from an ModelTable</summary>
        Public Sub New(mt As COMBOBOXDEF_VALUEST02Table)
            MyBase.New(mt)
        End Sub


        ''' <summary>Use this constructor to create a ModelView of a kind of ModelTable with a given relation to a parent row</summary>
        Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region ' Constructors


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

#Region " Standard Methods "
#Region " NewRow "
        ''' <summary>This method has to be overwritten to create the right rowview, especially when the views are nested (views over views). Overriding enables type safe access to all members.</summary>
        ''' <remarks>Be careful when overriding the return type "System.Type" must match, as this method is also used in InitRow(ModelRow). The easiest way to implement this method is to copy/paste the following code.</remarks>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Throws InvalidCastException for a non-null innerRow that is not a
            ' COMBOBOXDEF_VALUEST02Row.
            Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView)
            End Get
        End Property
#End Region ' NewRow

#End Region ' Standard Methods

#Region "Table"
        ''' <summary>
        ''' Table of the ModelView
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST02Table

            Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table


#Region "Default Constructor"
            Protected Sub New()
                MyBase.New()
            End Sub
#End Region ' Default Constructor

            ''' <summary>
            ''' Constructor using a parent table
            ''' </summary>
            ''' <remarks>This constructor is used by the generated CreateChildTables method in the immediate parent table</remarks>
            Public Sub New(ByVal parentTable As PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFTable)
                ' The parent must be a COMBOBOXDEFTable, as for T00 and T01.
                MyBase.New(parentTable)
            End Sub

#Region " Standard Methods "
            ''' <summary>This method needs to be overwritten to creates a new table instance with the right type.</summary>
            Public Overrides Function Clone() As ModelTable
                ' Built without a parent table through the protected constructor, then handed to
                ' InitClone.
                Return Me.InitClone(New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table())
            End Function

#Region " CreateView "
            ''' <summary>
            ''' CreateView method has to be overwritten to create the right type of views related to this table.  This is necessary to enable type safe code when working with views over nested tables (views over views)
            ''' </summary>
            ''' <remarks>Be careful when overriding the parentRow type must be chain compatible with the type defined in the parent table as this method is also used by the parent table(s). The easiest way to implement this method is to copy/paste the following code.</remarks>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' A null parent gives a view over this whole table, and parentRelation is ignored.
                If parentRow Is Nothing Then
                    Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View(Me)
                ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View(CType(parentRow, PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View( _
                        CType(parentRow, PO7DataClassLibrary.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), _
                        parentRelation)
                ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
                    ' A row view of this same type as parent lets a view of this table nest under
                    ' one of its own rows.
                    Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View(CType(parentRow, PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
                    Return New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View( _
                        CType(parentRow, PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), _
                        parentRelation)
                Else
                    ' Unlisted parent types go to the base implementation. A new parent type needs
                    ' both a branch here and a matching view constructor.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function
#End Region ' CreateView

#Region " NewRow "
            ''' <summary>This method has to be overwritten to create the right row, especially when this table has a ModelRowChangeEvent</summary>
            ''' <remarks>Be careful when overriding the return type "System.Type" must match, as this method is also used in InitRow(ModelRow). The easiest way to implement this method is to copy/paste the following code.</remarks>
            Public Overrides Function NewRow() As ModelRowBase
                ' Builds the row type that the view NewRow(innerRow) casts to, and passes it
                ' through InitRow.
                Return Me.InitRow(New PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
                End Get
            End Property

#End Region ' NewRow
#End Region ' Standard Methods

#Region "Row"
            ''' <summary>
            ''' row of the ModelView
            ''' </summary>
            Public Class COMBOBOXDEF_VALUEST02Row

                Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row

                ''' <summary>
                ''' Constructor using related table
                ''' </summary>
                ''' <remarks>This constructor is used by the NewRow method in the related table</remarks>
                Public Sub New(ByVal table As PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table)
                    MyBase.New(table)
                End Sub


            End Class    ' COMBOBOXDEF_VALUEST02Row
#End Region ' Row


        End Class    ' COMBOBOXDEF_VALUEST02Table
#End Region ' Table

#Region "RowView"
        ''' <summary>
        ''' row view of the ModelView
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST02RowView

            Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView


            ''' <summary>
            ''' Constructor using containing ModelView
            ''' </summary>
            ''' <remarks>This constructor is used by the generated CreateChildViews method in the immediate parent view or parent row view</remarks>
            Public Sub New(ByVal container As PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View, ByVal innerRow As PO7DataClassLibrary.PI.CANA.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
                MyBase.New(container, innerRow)
            End Sub


        End Class    ' COMBOBOXDEF_VALUEST02RowView
#End Region ' RowView

    End Class    ' COMBOBOXDEF_VALUEST02View


    ''' <summary>
    ''' Typed view over CANAST04Table. A parent may be a CANA row or row view, or a row or row view
    ''' of this same type. Unlike the COMBOBOXDEF_VALUES views, its table also creates a child
    ''' table.
    ''' </summary>
    Public Class CANAST04View

		Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST04View
#Region " Constructors "

		''' <summary>Use this constructor to create a ModelView from an ModelTable</summary>
		Public Sub New(mt As CANAST04Table)
			MyBase.New(mt)
		End Sub


		''' <summary>Use this constructor to create a ModelView of a kind of ModelTable with a given relation to a parent row</summary>
		Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.CANAView.CANARowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		''' <summary>
		''' Takes the plain CANA table row as well as its row view, so the view can be built under a
		''' row that is not wrapped in a view.
		''' </summary>
		Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.CANAView.CANATable.CANARow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.CANAST04View.CANAST04RowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.CANAST04View.CANAST04Table.CANAST04Row, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
#End Region ' Constructors


		''' <summary>
		''' Always True, whatever the rows or the parent relation.
		''' </summary>
		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property

#Region " Standard Methods "
#Region " NewRow "
		''' <summary>This method has to be overwritten to create the right rowview, especially when the views are nested (views over views). Overriding enables type safe access to all members.</summary>
		''' <remarks>Be careful when overriding the return type "System.Type" must match, as this method is also used in InitRow(ModelRow). The easiest way to implement this method is to copy/paste the following code.</remarks>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			' Throws InvalidCastException for a non-null innerRow that is not a CANAST04Row.
			Return New PO7DataClassLibrary.PI.CANA.CANAST04View.CANAST04RowView(Me, CType(innerRow, PO7DataClassLibrary.PI.CANA.CANAST04View.CANAST04Table.CANAST04Row))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(PO7DataClassLibrary.PI.CANA.CANAST04View.CANAST04RowView)
			End Get
		End Property
#End Region ' NewRow

#End Region ' Standard Methods

#Region "Table"
		''' <summary>
		''' Table of the ModelView
		''' </summary>
		Public Class CANAST04Table

			Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST04View.CANAST04Table
#Region "Default Constructor"
			Protected Sub New()
				MyBase.New()
			End Sub
#End Region ' Default Constructor

			''' <summary>
			''' Constructor using a parent table
			''' </summary>
			''' <remarks>This constructor is used by the generated CreateChildTables method in the immediate parent table</remarks>
			Public Sub New(ByVal parentTable As PO7DataClassLibrary.PI.CANA.CANAView.CANATable)
				' The parent must be a CANATable, matching the CANA parents the view constructors
				' accept.
				MyBase.New(parentTable)
			End Sub

#Region " Standard Methods "
			''' <summary>This method needs to be overwritten to creates a new table instance with the right type.</summary>
			Public Overrides Function Clone() As ModelTable
				' Built without a parent table through the protected constructor, then handed to
				' InitClone.
				Return Me.InitClone(New PO7DataClassLibrary.PI.CANA.CANAST04View.CANAST04Table())
			End Function

#Region " ChildTables "
			''' <summary>
			''' Creates child tables for all child table relations
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				' Only a RECOID child table is created here, with this table passed as its parent.
				' Its class is taken straight from the BaseTypes namespace, and
				' MyBase.CreateChildTables is not called.
				Dim recoidChildTable As New PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST04View.RECOIDTable(Me)
			End Sub
#End Region ' ChildTables

#Region " CreateView "
			''' <summary>
			''' CreateView method has to be overwritten to create the right type of views related to this table.  This is necessary to enable type safe code when working with views over nested tables (views over views)
			''' </summary>
			''' <remarks>Be careful when overriding the parentRow type must be chain compatible with the type defined in the parent table as this method is also used by the parent table(s). The easiest way to implement this method is to copy/paste the following code.</remarks>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
				' A null parent gives a view over this whole table, and parentRelation is ignored.
				If parentRow Is Nothing Then
					Return New PO7DataClassLibrary.PI.CANA.CANAST04View(Me)
				ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.CANAView.CANARowView Then
					' A CANA row view or row as parent is the master-detail case. parentRelation
					' is passed on unchanged.
					Return New PO7DataClassLibrary.PI.CANA.CANAST04View(CType(parentRow, PO7DataClassLibrary.PI.CANA.CANAView.CANARowView), parentRelation)
				ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.CANAView.CANATable.CANARow Then
					Return New PO7DataClassLibrary.PI.CANA.CANAST04View( _
						CType(parentRow, PO7DataClassLibrary.PI.CANA.CANAView.CANATable.CANARow), _
						parentRelation)
				ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.CANAST04View.CANAST04RowView Then
					' A row view of this same type as parent lets a view of this table nest under
					' one of its own rows.
					Return New PO7DataClassLibrary.PI.CANA.CANAST04View(CType(parentRow, PO7DataClassLibrary.PI.CANA.CANAST04View.CANAST04RowView), parentRelation)
				ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.CANAST04View.CANAST04Table.CANAST04Row Then
					Return New PO7DataClassLibrary.PI.CANA.CANAST04View( _
						CType(parentRow, PO7DataClassLibrary.PI.CANA.CANAST04View.CANAST04Table.CANAST04Row), _
						parentRelation)
				Else
					' Unlisted parent types go to the base implementation. A new parent type needs
					' both a branch here and a matching view constructor.
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function
#End Region ' CreateView

#Region " NewRow "
			''' <summary>This method has to be overwritten to create the right row, especially when this table has a ModelRowChangeEvent</summary>
			''' <remarks>Be careful when overriding the return type "System.Type" must match, as this method is also used in InitRow(ModelRow). The easiest way to implement this method is to copy/paste the following code.</remarks>
			Public Overrides Function NewRow() As ModelRowBase
				' Builds the row type that the view NewRow(innerRow) casts to, and passes it
				' through InitRow.
				Return Me.InitRow(New PO7DataClassLibrary.PI.CANA.CANAST04View.CANAST04Table.CANAST04Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(PO7DataClassLibrary.PI.CANA.CANAST04View.CANAST04Table.CANAST04Row)
				End Get
			End Property

#End Region ' NewRow
#End Region ' Standard Methods

#Region "Row"
			''' <summary>
			''' row of the ModelView
			''' </summary>
			Public Class CANAST04Row

				Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST04View.CANAST04Table.CANAST04Row

				''' <summary>
				''' Constructor using related table
				''' </summary>
				''' <remarks>This constructor is used by the NewRow method in the related table</remarks>
				Public Sub New(ByVal table As PO7DataClassLibrary.PI.CANA.CANAST04View.CANAST04Table)
					MyBase.New(table)
				End Sub


			End Class    ' CANAST04Row
#End Region ' Row


		End Class    ' CANAST04Table
#End Region ' Table

#Region "RowView"
		''' <summary>
		''' row view of the ModelView
		''' </summary>
		Public Class CANAST04RowView

			Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST04View.CANAST04RowView


			''' <summary>
			''' Constructor using containing ModelView
			''' </summary>
			''' <remarks>This constructor is used by the generated CreateChildViews method in the immediate parent view or parent row view</remarks>
			Public Sub New(ByVal container As PO7DataClassLibrary.PI.CANA.CANAST04View, ByVal innerRow As PO7DataClassLibrary.PI.CANA.CANAST04View.CANAST04Table.CANAST04Row)
				MyBase.New(container, innerRow)
			End Sub


		End Class    ' CANAST04RowView
#End Region ' RowView

	End Class    ' CANAST04View

    ''' <summary>
    ''' Typed view over CANAST01Table, with the same parent rules as CANAST04. Its table creates a
    ''' CUBEID child table instead of RECOID.
    ''' </summary>
    Public Class CANAST01View

        Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST01View
#Region " Constructors "

        ''' <summary>Use this constructor to create a ModelView from an ModelTable</summary>
        Public Sub New(mt As CANAST01Table)
            MyBase.New(mt)
        End Sub


        ''' <summary>Use this constructor to create a ModelView of a kind of ModelTable with a given relation to a parent row</summary>
        Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.CANAView.CANARowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes the plain CANA table row as well as its row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.CANAView.CANATable.CANARow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.CANAST01View.CANAST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As PO7DataClassLibrary.PI.CANA.CANAST01View.CANAST01Table.CANAST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region ' Constructors


        ''' <summary>
        ''' Always True, whatever the rows or the parent relation.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

#Region " Standard Methods "
#Region " NewRow "
        ''' <summary>This method has to be overwritten to create the right rowview, especially when the views are nested (views over views). Overriding enables type safe access to all members.</summary>
        ''' <remarks>Be careful when overriding the return type "System.Type" must match, as this method is also used in InitRow(ModelRow). The easiest way to implement this method is to copy/paste the following code.</remarks>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Throws InvalidCastException for a non-null innerRow that is not a CANAST01Row.
            Return New PO7DataClassLibrary.PI.CANA.CANAST01View.CANAST01RowView(Me, CType(innerRow, PO7DataClassLibrary.PI.CANA.CANAST01View.CANAST01Table.CANAST01Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PO7DataClassLibrary.PI.CANA.CANAST01View.CANAST01RowView)
            End Get
        End Property
#End Region ' NewRow

#End Region ' Standard Methods

#Region "Table"
        ''' <summary>
        ''' Table of the ModelView
        ''' </summary>
        Public Class CANAST01Table

            Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST01View.CANAST01Table
#Region "Default Constructor"
            Protected Sub New()
                MyBase.New()
            End Sub
#End Region ' Default Constructor

            ''' <summary>
            ''' Constructor using a parent table
            ''' </summary>
            ''' <remarks>This constructor is used by the generated CreateChildTables method in the immediate parent table</remarks>
            Public Sub New(ByVal parentTable As PO7DataClassLibrary.PI.CANA.CANAView.CANATable)
                ' The parent must be a CANATable, as for CANAST04.
                MyBase.New(parentTable)
            End Sub

#Region " Standard Methods "
            ''' <summary>This method needs to be overwritten to creates a new table instance with the right type.</summary>
            Public Overrides Function Clone() As ModelTable
                ' Built without a parent table through the protected constructor, then handed to
                ' InitClone.
                Return Me.InitClone(New PO7DataClassLibrary.PI.CANA.CANAST01View.CANAST01Table())
            End Function

#Region " ChildTables "
            ''' <summary>
            ''' Creates child tables for all child table relations
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' Only a CUBEID child table is created here, with this table passed as its parent.
                ' Its class is taken straight from the BaseTypes namespace, and
                ' MyBase.CreateChildTables is not called.
                Dim cubeidChildTable As New PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST01View.CUBEIDTable(Me)
            End Sub
#End Region ' ChildTables

#Region " CreateView "
            ''' <summary>
            ''' CreateView method has to be overwritten to create the right type of views related to this table.  This is necessary to enable type safe code when working with views over nested tables (views over views)
            ''' </summary>
            ''' <remarks>Be careful when overriding the parentRow type must be chain compatible with the type defined in the parent table as this method is also used by the parent table(s). The easiest way to implement this method is to copy/paste the following code.</remarks>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' A null parent gives a view over this whole table, and parentRelation is ignored.
                If parentRow Is Nothing Then
                    Return New PO7DataClassLibrary.PI.CANA.CANAST01View(Me)
                ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.CANAView.CANARowView Then
                    ' A CANA row view or row as parent is the master-detail case. parentRelation
                    ' is passed on unchanged.
                    Return New PO7DataClassLibrary.PI.CANA.CANAST01View(CType(parentRow, PO7DataClassLibrary.PI.CANA.CANAView.CANARowView), parentRelation)
                ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.CANAView.CANATable.CANARow Then
                    Return New PO7DataClassLibrary.PI.CANA.CANAST01View( _
                        CType(parentRow, PO7DataClassLibrary.PI.CANA.CANAView.CANATable.CANARow), _
                        parentRelation)
                ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.CANAST01View.CANAST01RowView Then
                    ' A row view of this same type as parent lets a view of this table nest under
                    ' one of its own rows.
                    Return New PO7DataClassLibrary.PI.CANA.CANAST01View(CType(parentRow, PO7DataClassLibrary.PI.CANA.CANAST01View.CANAST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is PO7DataClassLibrary.PI.CANA.CANAST01View.CANAST01Table.CANAST01Row Then
                    Return New PO7DataClassLibrary.PI.CANA.CANAST01View( _
                        CType(parentRow, PO7DataClassLibrary.PI.CANA.CANAST01View.CANAST01Table.CANAST01Row), _
                        parentRelation)
                Else
                    ' Unlisted parent types go to the base implementation. A new parent type needs
                    ' both a branch here and a matching view constructor.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function
#End Region ' CreateView

#Region " NewRow "
            ''' <summary>This method has to be overwritten to create the right row, especially when this table has a ModelRowChangeEvent</summary>
            ''' <remarks>Be careful when overriding the return type "System.Type" must match, as this method is also used in InitRow(ModelRow). The easiest way to implement this method is to copy/paste the following code.</remarks>
            Public Overrides Function NewRow() As ModelRowBase
                ' Builds the row type that the view NewRow(innerRow) casts to, and passes it
                ' through InitRow.
                Return Me.InitRow(New PO7DataClassLibrary.PI.CANA.CANAST01View.CANAST01Table.CANAST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(PO7DataClassLibrary.PI.CANA.CANAST01View.CANAST01Table.CANAST01Row)
                End Get
            End Property

#End Region ' NewRow
#End Region ' Standard Methods

#Region "Row"
            ''' <summary>
            ''' row of the ModelView
            ''' </summary>
            Public Class CANAST01Row

                Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST01View.CANAST01Table.CANAST01Row

                ''' <summary>
                ''' Constructor using related table
                ''' </summary>
                ''' <remarks>This constructor is used by the NewRow method in the related table</remarks>
                Public Sub New(ByVal table As PO7DataClassLibrary.PI.CANA.CANAST01View.CANAST01Table)
                    MyBase.New(table)
                End Sub


            End Class    ' CANAST01Row
#End Region ' Row


        End Class    ' CANAST01Table
#End Region ' Table

#Region "RowView"
        ''' <summary>
        ''' row view of the ModelView
        ''' </summary>
        Public Class CANAST01RowView

            Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST01View.CANAST01RowView


            ''' <summary>
            ''' Constructor using containing ModelView
            ''' </summary>
            ''' <remarks>This constructor is used by the generated CreateChildViews method in the immediate parent view or parent row view</remarks>
            Public Sub New(ByVal container As PO7DataClassLibrary.PI.CANA.CANAST01View, ByVal innerRow As PO7DataClassLibrary.PI.CANA.CANAST01View.CANAST01Table.CANAST01Row)
                MyBase.New(container, innerRow)
            End Sub


        End Class    ' CANAST01RowView
#End Region ' RowView

    End Class    ' CANAST01View


End Namespace
