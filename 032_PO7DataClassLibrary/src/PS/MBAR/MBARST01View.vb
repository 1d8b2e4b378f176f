' Models a three-level tree of pages, groups and functions. MBARST01View holds pages matched by
' tab caption. Each page row's MBARST01ST01View holds groups matched by GROUPID. Each group row
' view adds, finds and removes function rows in its MBARST01ST01ST01 detail view. Each table
' builds its child table in CreateChildTables, and CreateView picks a view constructor from the
' runtime type of the parent row. Function rows that carry an action delegate are collected in the
' group view's RowsWithDelegates so that CleanUpFunctions can release them together. Changing the
' page view's row filter is reported to the owning MBARDocument.
Namespace PS.MBAR

    ''' <summary>
    ''' Typed page view: it supplies page row views to the base view and adds page lookup and
    ''' row-filter handling.
    ''' </summary>
    Public Class MBARST01View

		Inherits PO7DataClassLibrary.BaseTypes.PS.MBAR.MBARST01View

		Public Sub New(mt As MBARST01View.MBARST01Table)
			MyBase.New(mt)
		End Sub

		Public Sub New(parentRow As MBARView.MBARRowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(parentRow As MBARView.MBARTable.MBARRow, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(parentRow As MBARST01View.MBARST01RowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(parentRow As MBARST01View.MBARST01Table.MBARST01Row, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


		''' <summary>
		''' Wraps a table row in a page row view; CType throws InvalidCastException if the inner row
		''' is not an MBARST01Row.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New MBARST01View.MBARST01RowView(Me, CType(innerRow, MBARST01View.MBARST01Table.MBARST01Row))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(MBARST01View.MBARST01RowView)
			End Get
		End Property


        ''' <summary>
        ''' Searches rows in order and returns the first whose caption equals the argument under VB
        ''' string equality, so a Nothing caption matches an empty one. Otherwise it appends a row
        ''' through AddNew and sets the caption afterwards. Calling it twice with "Start" yields the
        ''' same row, not two rows.
        ''' </summary>
        Public Function GetOrCreatePage([caption] As String) As MBARST01View.MBARST01RowView
            Dim result = Rows.Select(Function(r) CType(r, MBARST01View.MBARST01RowView)).FirstOrDefault(Function(r) r.MBARST01_TABCAPTION = [caption])
            If result Is Nothing Then
                result = CType(AddNew(), MBARST01View.MBARST01RowView)
                result.MBARST01_TABCAPTION = [caption]
            End If
            Return result
        End Function


        ''' <summary>
        ''' When the document comes from data management, all rows are removed before the base
        ''' handler runs. The loop runs from the last index down so that each removal leaves the
        ''' indexes still to visit valid. The cancel flag is passed on to the base handler
        ''' unchanged.
        ''' </summary>
        Protected Overrides Sub OnRowFilterChanging(ByRef cancel As Boolean)
            If CType(Me.Document, MBARDocument).FromDataManagement Then
                Dim i As Integer
                For i = Rows.Count - 1 To 0 Step -1
                    RemoveRow(Rows(i))
                Next
            End If
            MyBase.OnRowFilterChanging(cancel)
        End Sub

        ''' <summary>
        ''' The base handler runs first, then the document gets the new filter string; the cast
        ''' throws if Document is not an MBARDocument.
        ''' </summary>
        Protected Overrides Sub OnRowFilterChanged(oldRowFilter As String, newRowFilter As String)
            MyBase.OnRowFilterChanged(oldRowFilter, newRowFilter)

            CType(Me.Document, MBARDocument).OnPageRowFilterChanged(newRowFilter)
        End Sub

        Public Class MBARST01Table

			Inherits PO7DataClassLibrary.BaseTypes.PS.MBAR.MBARST01View.MBARST01Table

			Protected Sub New()
			End Sub

			Public Sub New(parentTable As MBARView.MBARTable)
				MyBase.New(parentTable)
			End Sub

			Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New MBARST01Table)
			End Function

			''' <summary>
			''' Creates the group table beneath this page table by passing Me as its parent.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim childTable As ObroFen.Data.ModelTable
				childTable = New MBARST01ST01View.MBARST01ST01Table(Me)
			End Sub


			''' <summary>
			''' Tests the parent row's runtime type in a fixed order and calls the matching
			''' constructor. A Nothing parent gives a view over the whole table. Any other row type
			''' is handed to the base implementation.
			''' </summary>
			Public Overloads Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			If parentRow Is Nothing Then
				Return New MBARST01View(Me)
			ElseIf TypeOf parentRow Is MBARView.MBARRowView Then
				Return New MBARST01View(CType(parentRow, MBARView.MBARRowView), parentRelation)
			ElseIf TypeOf parentRow Is MBARView.MBARTable.MBARRow Then
				Return New MBARST01View(CType(parentRow, MBARView.MBARTable.MBARRow), parentRelation)
			ElseIf TypeOf parentRow Is MBARST01View.MBARST01RowView Then
				Return New MBARST01View(CType(parentRow, MBARST01View.MBARST01RowView), parentRelation)
			ElseIf TypeOf parentRow Is MBARST01View.MBARST01Table.MBARST01Row Then
				Return New MBARST01View(CType(parentRow, MBARST01View.MBARST01Table.MBARST01Row), parentRelation)
			End If
			Return MyBase.CreateView(parentRelation, parentRow)
		End Function


			''' <summary>
			''' Every new row goes through InitRow before it is returned.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return InitRow(New MBARST01Row(Me))
			End Function
			Public Overrides ReadOnly Property RowType As Type
		get
			return GetType(MBARST01Table.MBARST01Row)
		End Get
			End Property

			Public Class MBARST01Row

				Inherits PO7DataClassLibrary.BaseTypes.PS.MBAR.MBARST01View.MBARST01Table.MBARST01Row

				Public Sub New(table As MBARST01Table)
					MyBase.New(table)
				End Sub


			End Class

		End Class

		Public Class MBARST01RowView

			Inherits PO7DataClassLibrary.BaseTypes.PS.MBAR.MBARST01View.MBARST01RowView

			Public Sub New(container As MBARST01View, innerRow As MBARST01Table.MBARST01Row)
				MyBase.New(container, innerRow)
			End Sub

			''' <summary>
			''' Shows the page by its tab caption, for example in bound lists.
			''' </summary>
			Public Overrides Function ToString() As String
				Return Me.MBARST01_TABCAPTION
			End Function

		End Class

	End Class


	Public Class MBARST01ST01View

		Inherits PO7DataClassLibrary.BaseTypes.PS.MBAR.MBARST01ST01View

		''' <summary>
		''' Every constructor starts RowsWithDelegates as a new empty set, so CleanUpFunctions and
		''' CreateNewFunctionRow find a set ready to use.
		''' </summary>
		Public Sub New(mt As MBARST01ST01View.MBARST01ST01Table)
			MyBase.New(mt)
			RowsWithDelegates = New HashSet(Of MBARST01ST01ST01View.MBARST01ST01ST01RowView)
		End Sub

		Public Sub New(parentRow As MBARST01View.MBARST01RowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
			RowsWithDelegates = New HashSet(Of MBARST01ST01ST01View.MBARST01ST01ST01RowView)
		End Sub

		Public Sub New(parentRow As MBARST01View.MBARST01Table.MBARST01Row, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
			RowsWithDelegates = New HashSet(Of MBARST01ST01ST01View.MBARST01ST01ST01RowView)
		End Sub

		Public Sub New(parentRow As MBARST01ST01View.MBARST01ST01RowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
			RowsWithDelegates = New HashSet(Of MBARST01ST01ST01View.MBARST01ST01ST01RowView)
		End Sub

		Public Sub New(parentRow As MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
			RowsWithDelegates = New HashSet(Of MBARST01ST01ST01View.MBARST01ST01ST01RowView)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


		Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New MBARST01ST01View.MBARST01ST01RowView(Me, CType(innerRow, MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(MBARST01ST01View.MBARST01ST01RowView)
			End Get
		End Property


		''' <summary>
		''' Friend so that group row views in this assembly can register function rows. Being a
		''' HashSet, it stores a row registered twice only once.
		''' </summary>
		Friend Property RowsWithDelegates As HashSet(Of MBARST01ST01ST01View.MBARST01ST01ST01RowView)

		''' <summary>
		''' Calls CleanUp on every registered row, then empties the set, so a second call does
		''' nothing.
		''' </summary>
		Public Sub CleanUpFunctions()
			For Each r In RowsWithDelegates
				r.CleanUp()
			Next
			RowsWithDelegates.Clear()
		End Sub


		''' <summary>
		''' Matches on GROUPID of the underlying table row and returns the first match, or Nothing
		''' when no group has that id.
		''' </summary>
		Public Function GetPageGroup(id As String) As MBARST01ST01View.MBARST01ST01RowView
			Return Rows.Select(Function(r) CType(r, MBARST01ST01View.MBARST01ST01RowView)).FirstOrDefault(Function(r) DirectCast(r.Row, MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row).GROUPID = id)
		End Function


		''' <summary>
		''' An existing group is returned unchanged, and caption and idx are then ignored. A new
		''' group gets its GROUPID and caption before it is placed. With the default idx of -1 it is
		''' appended; idx 0 inserts it as the first group.
		''' </summary>
		Public Function GetOrCreatePageGroup(id As String, Optional [caption] As String = Nothing, Optional idx As Integer = -1) As MBARST01ST01View.MBARST01ST01RowView
			Dim result = GetPageGroup(id)
			If result Is Nothing Then
				result = CType(NewRow(), MBARST01ST01View.MBARST01ST01RowView)
				DirectCast(result.Row, MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row).GROUPID = id
				result.MBARST01ST01_GROUPCAPTION = [caption]
				If idx > -1 Then
					InsertRow(result, idx)
				Else
					AddRow(result)
				End If
			End If
			Return result
		End Function


		''' <summary>
		''' Compares GROUPCAPTION on the underlying table row and not the view's
		''' MBARST01ST01_GROUPCAPTION. It returns the first match or Nothing.
		''' </summary>
		Public Function FindPageGroup([caption] As String) As MBARST01ST01View.MBARST01ST01RowView
			Return Rows.Select(Function(r) CType(r, MBARST01ST01View.MBARST01ST01RowView)).FirstOrDefault(Function(r) DirectCast(r.Row, MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row).GROUPCAPTION = [caption])
		End Function

		''' <summary>
		''' Typed group table: it creates the function table as its child and supplies group rows
		''' and views.
		''' </summary>
		Public Class MBARST01ST01Table

			Inherits PO7DataClassLibrary.BaseTypes.PS.MBAR.MBARST01ST01View.MBARST01ST01Table

			Protected Sub New()
			End Sub

			Public Sub New(parentTable As MBARST01View.MBARST01Table)
				MyBase.New(parentTable)
			End Sub

			Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New MBARST01ST01Table)
			End Function

			Protected Overrides Sub CreateChildTables()
				Dim childTable As ObroFen.Data.ModelTable
				childTable = New MBARST01ST01ST01View.MBARST01ST01ST01Table(Me)
			End Sub


			Public Overloads Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			If parentRow Is Nothing Then
				Return New MBARST01ST01View(Me)
			ElseIf TypeOf parentRow Is MBARST01View.MBARST01RowView Then
				Return New MBARST01ST01View(CType(parentRow, MBARST01View.MBARST01RowView), parentRelation)
			ElseIf TypeOf parentRow Is MBARST01View.MBARST01Table.MBARST01Row Then
				Return New MBARST01ST01View(CType(parentRow, MBARST01View.MBARST01Table.MBARST01Row), parentRelation)
			ElseIf TypeOf parentRow Is MBARST01ST01View.MBARST01ST01RowView Then
				Return New MBARST01ST01View(CType(parentRow, MBARST01ST01View.MBARST01ST01RowView), parentRelation)
			ElseIf TypeOf parentRow Is MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row Then
				Return New MBARST01ST01View(CType(parentRow, MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row), parentRelation)
			End If
			Return MyBase.CreateView(parentRelation, parentRow)
		End Function


			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return InitRow(New MBARST01ST01Row(Me))
			End Function
			Public Overrides ReadOnly Property RowType As Type
		get
			Return GetType(MBARST01ST01Table.MBARST01ST01Row)
		End Get
			End Property

			Public Class MBARST01ST01Row

				Inherits PO7DataClassLibrary.BaseTypes.PS.MBAR.MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row

				Public Sub New(table As MBARST01ST01Table)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' Reads and writes GROUPID directly, so both names refer to the same stored value.
				''' </summary>
				<Obsolete("GROUPID verwenden!")>
				Public Property ID As String
					Get
						Return GROUPID
					End Get
					Set(value As String)
						GROUPID = value
					End Set
				End Property


				''' <summary>
				''' Select Case True evaluates the cases top to bottom. A Nothing relation returns
				''' Nothing before ChildTable is read. A group or function child table selects the
				''' matching view type, and any other relation falls through to the base.
				''' </summary>
				Protected Overrides Function CreateSelfRelationView(selfRelation As ObroFen.Data.ModelRelation) As ObroFen.Data.ModelView
					Select Case True
						Case selfRelation Is Nothing : Return Nothing
						Case TypeOf selfRelation.ChildTable Is MBARST01ST01Table : Return New MBARST01ST01View(Me, selfRelation)
						Case TypeOf selfRelation.ChildTable Is MBARST01ST01ST01View.MBARST01ST01ST01Table : Return New MBARST01ST01ST01View(Me, selfRelation)
					End Select
					Return MyBase.CreateSelfRelationView(selfRelation)
				End Function

			End Class

		End Class

		Public Class MBARST01ST01RowView

			Inherits PO7DataClassLibrary.BaseTypes.PS.MBAR.MBARST01ST01View.MBARST01ST01RowView

			Public Sub New(container As MBARST01ST01View, innerRow As MBARST01ST01Table.MBARST01ST01Row)
				MyBase.New(container, innerRow)
			End Sub

			''' <summary>
			''' Stores the image list as its integer value in text form in FUNCTION_VALUE1 and the
			''' index in FUNCTION_VALUE2. For example, iconIndex 5 is stored as "5".
			''' </summary>
			<Obsolete("Bitte Überladung mit iconPKEY anstatt Index/Source verwenden!")>
			Public Function AddFunction(func As String, [caption] As String, description As String, tooltip As String, iconSource As PatConstants.Images.enumImageLists, iconIndex As Integer, Optional buttonType As PatConstants.enumButtonType = 0, Optional actionDelegate As [Delegate] = Nothing, Optional ribbonStyle As Integer = 4) As MBARST01ST01ST01View.MBARST01ST01ST01RowView
				Dim result = CreateNewFunctionRow(func, [caption], description, tooltip, buttonType, actionDelegate, ribbonStyle)
				result.FUNCTION_VALUE1 = CStr(CInt(iconSource))
				result.FUNCTION_VALUE2 = CStr(iconIndex)
				Return result
			End Function

			''' <summary>
			''' Builds the row like the other overload but stores the icon key in
			''' FUNCTIONICON_VALUEDB and leaves FUNCTION_VALUE1 and FUNCTION_VALUE2 alone.
			''' </summary>
			Public Function AddFunction(func As String, [caption] As String, description As String, tooltip As String, iconPKey As String, Optional buttonType As PatConstants.enumButtonType = 0, Optional actionDelegate As [Delegate] = Nothing, Optional ribbonStyle As Integer = 4) As MBARST01ST01ST01View.MBARST01ST01ST01RowView
				Dim result = CreateNewFunctionRow(func, [caption], description, tooltip, buttonType, actionDelegate, ribbonStyle)
				result.FUNCTIONICON_VALUEDB = iconPKey
				Return result
			End Function

			''' <summary>
			''' Reuses the row already carrying this function code, or else creates one from the
			''' detail view named "MBARST01ST01_MBARST01ST01ST01". All fields below are then
			''' overwritten, so a second AddFunction with the same code replaces caption, texts,
			''' style and delegate. Description goes into both FUNCTION_VALUE and FUNCTION_VALUE3.
			''' Enabled is set to 1 and visibility to 0.
			''' </summary>
			Private Function CreateNewFunctionRow(func As String, [caption] As String, description As String, tooltip As String, buttonType As PatConstants.enumButtonType, actionDelegate As [Delegate], ribbonStyle As Integer) As MBARST01ST01ST01View.MBARST01ST01ST01RowView
				Dim myFunctionRow = GetRowByFunction(func)
				If myFunctionRow Is Nothing Then
					myFunctionRow = CType(DetailView("MBARST01ST01_MBARST01ST01ST01").NewRow, MBARST01ST01ST01View.MBARST01ST01ST01RowView)
				End If
				myFunctionRow.MBARST01ST01ST01_FUNCTIONCAPTION = [caption]
				myFunctionRow.FUNCTION_VALUEDB = func
				myFunctionRow.FUNCTION_VALUE = description
				myFunctionRow.FUNCTION_VALUE3 = description
				myFunctionRow.FUNCTION_VALUE4 = tooltip
				myFunctionRow.MBARST01ST01ST01_ISENABLED = 1
				myFunctionRow.MBARST01ST01ST01_VISIBILITY = 0
				myFunctionRow.MBARST01ST01ST01_FUNCTIONSTYLE = ribbonStyle
				myFunctionRow.MBARST01ST01ST01_BUTTONTYPE = buttonType
				myFunctionRow.ActionDelegate = actionDelegate
				' Only rows with a delegate are registered for CleanUpFunctions. The cast requires
				' this row view's container to be an MBARST01ST01View.
				If actionDelegate IsNot Nothing Then
					CType(View, MBARST01ST01View).RowsWithDelegates.Add(myFunctionRow)
				End If
				DetailView("MBARST01ST01_MBARST01ST01ST01").AddRow(myFunctionRow)
				Return myFunctionRow
			End Function

            ''' <summary>
            ''' Takes an array snapshot of every function row with this code before deleting, so the
            ''' deletes do not change the sequence being walked. It returns True if at least one row
            ''' was deleted and False if none matched.
            ''' </summary>
            Public Function RemoveFunction(func As String) As Boolean
                Dim functionRows = DetailView("MBARST01ST01_MBARST01ST01ST01").Rows.Select(Function(r) CType(r, MBARST01ST01ST01View.MBARST01ST01ST01RowView)).Where(Function(r) r.FUNCTION_VALUEDB = func).ToArray

                If functionRows IsNot Nothing AndAlso functionRows.Length > 0 Then
                    For i = functionRows.Length - 1 To 0 Step -1
                        Dim row = functionRows(i)
                        Dim myRow = CType(row.Row, MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row)
                        row.Delete()
                    Next

                    Return True
                Else
                    Return False
                End If
            End Function

            ''' <summary>
            ''' Linear search of the detail view that returns the first row with this function code,
            ''' or Nothing.
            ''' </summary>
            Public Function GetRowByFunction(func As String) As MBARST01ST01ST01View.MBARST01ST01ST01RowView
                Return DetailView("MBARST01ST01_MBARST01ST01ST01").Rows.Select(Function(r) CType(r, MBARST01ST01ST01View.MBARST01ST01ST01RowView)).FirstOrDefault(Function(r) r.FUNCTION_VALUEDB = func)
            End Function

			Public Function FunctionExists(func As String) As Boolean
				Return GetRowByFunction(func) IsNot Nothing
			End Function

			''' <summary>
			''' Falls back to the base text when the group caption is Nothing or empty.
			''' </summary>
			Public Overrides Function ToString() As String
				If Not String.IsNullOrEmpty(Me.MBARST01ST01_GROUPCAPTION) Then
					Return Me.MBARST01ST01_GROUPCAPTION
				Else
					Return MyBase.ToString()
				End If

			End Function

		End Class

	End Class

End Namespace
