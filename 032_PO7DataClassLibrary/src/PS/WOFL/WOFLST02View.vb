Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports System
Imports System.Windows.Threading
Imports PO7DataClassLibrary.PS.WOFL.WOFLST02View
Imports ObroFen
Imports ObroFen.Data.Specialized.Interfaces


Namespace PS.WOFL
    ''' <summary>
    ''' View over WOFLST02Table. Unlike the other views here, it raises NewRowGenerated each time
    ''' its NewRow creates a row.
    ''' </summary>
    Public Class WOFLST02View
	#Region "Inherited overridables"

        Inherits Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST02View

        Public Sub New(ByVal mt As WOFLST02Table)
            MyBase.New(mt)
        End Sub


        Public Sub New(ByVal parentRow As Global.PO7DataClassLibrary.PS.WOFL.WOFLView.WOFLRowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As Global.PO7DataClassLibrary.PS.WOFL.WOFLView.WOFLTable.WOFLRow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As Global.PO7DataClassLibrary.PS.WOFL.WOFLST02View.WOFLST02RowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As Global.PO7DataClassLibrary.PS.WOFL.WOFLST02View.WOFLST02Table.WOFLST02Row, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates a new row for this view, using the view's class
        ''' </summary>
        ''' <returns>The row created</returns>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As ModelRowBase
            ' The cast throws if the row is not a WOFLST02Row.
            Return New WOFLST02RowView(Me, CType(innerRow, WOFLST02Table.WOFLST02Row))
        End Function


        ''' <summary>
        ''' Returns the correct type for rows of this table
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(WOFLST02RowView)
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
        ''' Base table for WOFLST02View
        ''' </summary>
        Public Class WOFLST02Table
            Inherits Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST02View.WOFLST02Table

            Protected Sub New()
            End Sub


            ''' <summary>
            ''' Only a WOFLTable can be the parent, which matches WOFLTable.CreateChildTables.
            ''' </summary>
            Public Sub New(ByVal parentTable As WOFLView.WOFLTable)
                MyBase.New(parentTable)
            End Sub


            ''' <summary>
            ''' Creates a copy of the table's structure only
            ''' </summary>
            ''' <returns>A ModelTable with no data </returns>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return InitClone(New WOFLST02Table())
            End Function


            ''' <summary>
            ''' Creates the child tables (only specified events)
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' WOFLST02ST01Table is created under this table, so it sits two levels below
                ' WOFLTable.
                Dim woflst02st01Table As New WOFLST02ST01View.WOFLST02ST01Table(Me)
                Dim toolboxiconTable As New TOOLBOXICONTable(Me)
				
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
                    Return New WOFLST02View(Me)

                ElseIf TypeOf parentRow Is WOFLView.WOFLRowView Then
                    ' Each branch casts to the type it has just tested, so these casts cannot
                    ' fail.
                    Return New WOFLST02View(CType(parentRow, WOFLView.WOFLRowView), parentRelation)

                ElseIf TypeOf parentRow Is WOFLView.WOFLTable.WOFLRow Then
                    Return New WOFLST02View(CType(parentRow, WOFLView.WOFLTable.WOFLRow), parentRelation)

                ElseIf TypeOf parentRow Is WOFLST02View.WOFLST02RowView Then
                    Return New WOFLST02View(CType(parentRow, WOFLST02View.WOFLST02RowView), parentRelation)

                ElseIf TypeOf parentRow Is WOFLST02Table.WOFLST02Row Then
                    Return New WOFLST02View(CType(parentRow, WOFLST02Table.WOFLST02Row), parentRelation)

                Else
                    ' Any other parent row type is left to the base class.
                    Return MyBase.CreateView(parentRelation, parentRow)

                End If

            End Function


            ''' <summary>
            ''' Creates a new standard UTable row and adds it.
            ''' Derived tables should create their own rows
            ''' </summary>
            ''' <returns>The newly created row</returns>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                ' This table-level NewRow does not raise NewRowGenerated. Only the view's NewRow
                ' does, so rows created directly through the table are not reported.
                Return InitRow(New WOFLST02Row(Me))
            End Function


            ''' <summary>
            ''' Returns the correct type for rows of this table
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(WOFLST02Row)
                End Get
            End Property

            Public Class WOFLST02Row
                Inherits Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST02View.WOFLST02Table.WOFLST02Row

                Public Sub New(ByVal table As WOFLST02Table)
                    MyBase.New(table)
                End Sub


            End Class

        End Class

		
        ''' <summary>
        ''' Class used to access row content
        ''' </summary>
        Public Class WOFLST02RowView
            Inherits Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST02View.WOFLST02RowView

            Public Sub New(ByVal container As WOFLST02View, ByVal innerRow As WOFLST02Table.WOFLST02Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class


		#Region "New Row Events"
        ''' <summary>
        ''' Delegate used by NewRowGenerated event
        ''' </summary>
        Public Delegate Sub NewRowGeneratedEventHandler(ByVal sender As WOFLST02View, ByVal e As NewRowEventArgs)

        ''' <summary>
        ''' Event fired when a new row is generated
        ''' </summary>
        Public Event NewRowGenerated As NewRowGeneratedEventHandler

        ''' <summary>
        ''' Class used to pass new row as event argument
        ''' </summary>
        Public Class NewRowEventArgs
            Inherits EventArgs

            ''' <summary>
            ''' A handler may replace this value, but the view's NewRow still returns the row it
            ''' created, not this property.
            ''' </summary>
            Private _NewRow As ModelRowBase

            ''' <summary>
            ''' Gets or sets the new row
            ''' </summary>
            Public Property NewRow() As ModelRowBase
                Get
                    Return _NewRow
                End Get
                Set(ByVal value As ModelRowBase)
                    _NewRow = value
                End Set
            End Property

        End Class


        ''' <summary>
        ''' Instantiates a new row for the underlying table, fires the NewRowGenerated event and returns the new row
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase

            ' The row is created first, so handlers receive it fully built. If the base call
            ' throws, the event is never raised.
            Dim retVal As ModelRowBase = MyBase.NewRow()

            ' The event is raised synchronously on the calling thread. With no handler attached
            ' nothing happens, and if a handler throws the caller gets no row. Handlers belong to
            ' this view instance, so each view made by CreateView starts with none.
            RaiseEvent NewRowGenerated(Me, New NewRowEventArgs() With {.NewRow = retVal})

            Return retVal

        End Function
		
		#End Region

    End Class
	
End Namespace
