Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports System
Imports System.Windows.Threading
Imports PO7DataClassLibrary.PS.WOFL.WOFLST02ST01View
Imports ObroFen
Imports ObroFen.Data.Specialized.Interfaces


Namespace PS.WOFL
    ''' <summary>
    ''' View over WOFLST02ST01Table, whose parent is WOFLST02Table.
    ''' </summary>
    Public Class WOFLST02ST01View
	#Region "Inherited overridables"

        Inherits Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST02ST01View

        Public Sub New(ByVal mt As WOFLST02ST01Table)
            MyBase.New(mt)
        End Sub


        ''' <summary>
        ''' Parent rows may be WOFLST02 rows or rows of this table. A WOFL row is not accepted here,
        ''' unlike in WOFLST01View and WOFLST02View.
        ''' </summary>
        Public Sub New(ByVal parentRow As Global.PO7DataClassLibrary.PS.WOFL.WOFLST02View.WOFLST02RowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As Global.PO7DataClassLibrary.PS.WOFL.WOFLST02View.WOFLST02Table.WOFLST02Row, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As Global.PO7DataClassLibrary.PS.WOFL.WOFLST02ST01View.WOFLST02ST01RowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As Global.PO7DataClassLibrary.PS.WOFL.WOFLST02ST01View.WOFLST02ST01Table.WOFLST02ST01Row, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates a new row for this view, using the view's class
        ''' </summary>
        ''' <returns>The row created</returns>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As ModelRowBase
            ' The cast throws if the row is not a WOFLST02ST01Row.
            Return New WOFLST02ST01RowView(Me, CType(innerRow, WOFLST02ST01Table.WOFLST02ST01Row))
        End Function


        ''' <summary>
        ''' Returns the correct type for rows of this table
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(WOFLST02ST01RowView)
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
        ''' Base table for WOFLST02ST01View
        ''' </summary>
        Public Class WOFLST02ST01Table
            Inherits Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST02ST01View.WOFLST02ST01Table

            ''' <summary>
            ''' Used by Clone. A table built this way has no parent table.
            ''' </summary>
            Protected Sub New()
            End Sub


            ''' <summary>
            ''' Only a WOFLST02Table can be the parent, which matches
            ''' WOFLST02Table.CreateChildTables.
            ''' </summary>
            Public Sub New(ByVal parentTable As WOFLST02View.WOFLST02Table)
                MyBase.New(parentTable)
            End Sub


            ''' <summary>
            ''' Creates a copy of the table's structure only
            ''' </summary>
            ''' <returns>A ModelTable with no data </returns>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return InitClone(New WOFLST02ST01Table())
            End Function


            ''' <summary>
            ''' Creates the child tables (only specified events)
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' Both child tables receive Me as their parent, and the results are discarded.
                Dim lactivitycontextTable As New LACTIVITYCONTEXTTable(Me)
                Dim lactivitylistTable As New LACTIVITYLISTTable(Me)
				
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
                    Return New WOFLST02ST01View(Me)

                ElseIf TypeOf parentRow Is WOFLST02View.WOFLST02RowView Then
                    ' Each branch casts to the type it has just tested, so these casts cannot
                    ' fail.
                    Return New WOFLST02ST01View(CType(parentRow, WOFLST02View.WOFLST02RowView), parentRelation)

                ElseIf TypeOf parentRow Is WOFLST02View.WOFLST02Table.WOFLST02Row Then
                    Return New WOFLST02ST01View(CType(parentRow, WOFLST02View.WOFLST02Table.WOFLST02Row), parentRelation)

                ElseIf TypeOf parentRow Is WOFLST02ST01View.WOFLST02ST01RowView Then
                    Return New WOFLST02ST01View(CType(parentRow, WOFLST02ST01View.WOFLST02ST01RowView), parentRelation)

                ElseIf TypeOf parentRow Is WOFLST02ST01Table.WOFLST02ST01Row Then
                    Return New WOFLST02ST01View(CType(parentRow, WOFLST02ST01Table.WOFLST02ST01Row), parentRelation)

                Else
                    ' Any other parent row type, including a WOFL row, is left to the base class.
                    Return MyBase.CreateView(parentRelation, parentRow)

                End If

            End Function


            ''' <summary>
            ''' Creates a new standard UTable row and adds it.
            ''' Derived tables should create their own rows
            ''' </summary>
            ''' <returns>The newly created row</returns>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                ' The row is created as a WOFLST02ST01Row so that the view's NewRow cast succeeds.
                Return InitRow(New WOFLST02ST01Row(Me))
            End Function


            ''' <summary>
            ''' Returns the correct type for rows of this table
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(WOFLST02ST01Row)
                End Get
            End Property

            Public Class WOFLST02ST01Row
                Inherits Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST02ST01View.WOFLST02ST01Table.WOFLST02ST01Row

                Public Sub New(ByVal table As WOFLST02ST01Table)
                    MyBase.New(table)
                End Sub


            End Class

        End Class

		
        ''' <summary>
        ''' Class used to access row content
        ''' </summary>
        Public Class WOFLST02ST01RowView
            Inherits Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLST02ST01View.WOFLST02ST01RowView

            Public Sub New(ByVal container As WOFLST02ST01View, ByVal innerRow As WOFLST02ST01Table.WOFLST02ST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class
	
End Namespace
