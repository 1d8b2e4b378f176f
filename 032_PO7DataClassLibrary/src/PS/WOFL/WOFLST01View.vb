Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports System
Imports System.Windows.Threading
Imports PO7DataClassLibrary.PS.WOFL.WOFLST01View
Imports ObroFen
Imports ObroFen.Data.Specialized.Interfaces


Namespace PS.WOFL
    ''' <summary>
    ''' View over WOFLST01Table, which is a child table of WOFLTable.
    ''' </summary>
    Public Class WOFLST01View
	#Region "Inherited overridables"

        Inherits Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View

        Public Sub New(ByVal mt As WOFLST01Table)
            MyBase.New(mt)
        End Sub


        ''' <summary>
        ''' A view can be scoped to a WOFL row, passed either as a row view or as a table row. The
        ''' two overloads below also accept a WOFLST01 row as the parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As Global.PO7DataClassLibrary.PS.WOFL.WOFLView.WOFLRowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As Global.PO7DataClassLibrary.PS.WOFL.WOFLView.WOFLTable.WOFLRow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As Global.PO7DataClassLibrary.PS.WOFL.WOFLST01View.WOFLST01RowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As Global.PO7DataClassLibrary.PS.WOFL.WOFLST01View.WOFLST01Table.WOFLST01Row, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates a new row for this view, using the view's class
        ''' </summary>
        ''' <returns>The row created</returns>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As ModelRowBase
            ' The cast throws if the row is not a WOFLST01Row. Rows from WOFLST01Table.NewRow
            ' always pass.
            Return New WOFLST01RowView(Me, CType(innerRow, WOFLST01Table.WOFLST01Row))
        End Function


        ''' <summary>
        ''' Returns the correct type for rows of this table
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(WOFLST01RowView)
            End Get
        End Property
	#End Region


	#Region "Inherited overridables GUI"

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
		
	#End Region

        ''' <summary>
        ''' Base table for WOFLST01View
        ''' </summary>
        Public Class WOFLST01Table
            Inherits Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.WOFLST01Table

            ''' <summary>
            ''' Used by Clone. A table built this way has no parent table.
            ''' </summary>
            Protected Sub New()
            End Sub


            ''' <summary>
            ''' Only a WOFLTable can be the parent, which matches the call in
            ''' WOFLTable.CreateChildTables.
            ''' </summary>
            Public Sub New(ByVal parentTable As WOFLView.WOFLTable)
                MyBase.New(parentTable)
            End Sub


            ''' <summary>
            ''' Creates a copy of the table's structure only
            ''' </summary>
            ''' <returns>A ModelTable with no data </returns>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return InitClone(New WOFLST01Table())
            End Function


            ''' <summary>
            ''' Creates the child tables (only specified events)
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' Both child tables receive Me as their parent, and the results are discarded as
                ' in WOFLTable.
                Dim gactivitycontextTable As New GACTIVITYCONTEXTTable(Me)
                Dim gactivitylistTable As New GACTIVITYLISTTable(Me)
				
            End Sub

            ''' <summary>
            ''' Creates a new empty view using the passed parameters
            ''' </summary>
            ''' <param name="parentRelation">The relation between the created view and the parent row.</param>
            ''' <param name="parentRow">The row that contains the created view</param>
            ''' <returns>The view created</returns>
            Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
                ' A null parent row gives an unfiltered view of the whole table.
                If parentRow Is Nothing Then
                    Return New WOFLST01View(Me)

                ElseIf TypeOf parentRow Is WOFLView.WOFLRowView Then
                    ' Each branch casts to the type it has just tested, so these casts cannot
                    ' fail. Row views are checked before raw rows.
                    Return New WOFLST01View(CType(parentRow, WOFLView.WOFLRowView), parentRelation)

                ElseIf TypeOf parentRow Is WOFLView.WOFLTable.WOFLRow Then
                    Return New WOFLST01View(CType(parentRow, WOFLView.WOFLTable.WOFLRow), parentRelation)

                ElseIf TypeOf parentRow Is WOFLST01View.WOFLST01RowView Then
                    Return New WOFLST01View(CType(parentRow, WOFLST01View.WOFLST01RowView), parentRelation)

                ElseIf TypeOf parentRow Is WOFLST01Table.WOFLST01Row Then
                    Return New WOFLST01View(CType(parentRow, WOFLST01Table.WOFLST01Row), parentRelation)

                Else
                    ' Any other parent row type, including rows of unrelated tables, is left to
                    ' the base class.
                    Return MyBase.CreateView(parentRelation, parentRow)

                End If

            End Function


            ''' <summary>
            ''' Creates a new standard UTable row and adds it.
            ''' Derived tables should create their own rows
            ''' </summary>
            ''' <returns>The newly created row</returns>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                ' The row is created as a WOFLST01Row so that the view's NewRow cast succeeds.
                Return InitRow(New WOFLST01Row(Me))
            End Function


            ''' <summary>
            ''' Returns the correct type for rows of this table
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(WOFLST01Row)
                End Get
            End Property

            Public Class WOFLST01Row
                Inherits Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.WOFLST01Table.WOFLST01Row

                Public Sub New(ByVal table As WOFLST01Table)
                    MyBase.New(table)
                End Sub


            End Class

        End Class

		
        ''' <summary>
        ''' Class used to access row content
        ''' </summary>
        Public Class WOFLST01RowView
            Inherits Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST01View.WOFLST01RowView

            Public Sub New(ByVal container As WOFLST01View, ByVal innerRow As WOFLST01Table.WOFLST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class
	
End Namespace
