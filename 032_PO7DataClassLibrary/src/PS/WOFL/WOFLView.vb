Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports System
Imports System.Windows.Threading
Imports PO7DataClassLibrary.PS.WOFL.WOFLView
Imports ObroFen
Imports ObroFen.Data.Specialized.Interfaces


Namespace PS.WOFL
    ''' <summary>
    ''' Top-level view over WOFLTable. CreateView on that table always returns a view of this kind
    ''' with no parent row.
    ''' </summary>
    Public Class WOFLView
	#Region "Inherited overridables"

        Inherits Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLView

        Public Sub New(ByVal document As WOFLDocument)
            ' Each view built from a document gets a new WOFLTable, so two views created this way
            ' never share a table.
            MyClass.New(New WOFLTable(document))
        End Sub

        Public Sub New(ByVal mt As WOFLTable)
            MyBase.New(mt)
        End Sub


        Public Sub New(ByVal parentRow As WOFLRowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As WOFLTable.WOFLRow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates a new row for this view, using the view's class
        ''' </summary>
        ''' <returns>The row created</returns>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As ModelRowBase
            ' The cast throws InvalidCastException if the base passes a row that is not a WOFLRow,
            ' so this view only wraps rows of its own table.
            Return New WOFLRowView(Me, CType(innerRow, WOFLTable.WOFLRow))
        End Function


        ''' <summary>
        ''' Returns the correct type for rows of this table
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' The view reports the wrapper type, while WOFLTable.RowType reports WOFLRow.
                ' Binding code must use the type of the container it actually holds.
                Return GetType(WOFLRowView)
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
        ''' Base table for WOFLView
        ''' </summary>
        Public Class WOFLTable
            Inherits Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLView.WOFLTable

            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As WOFLDocument)
                MyBase.New(document)
            End Sub


            ''' <summary>
            ''' Creates a copy of the table's structure only
            ''' </summary>
            ''' <returns>A ModelTable with no data </returns>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                ' Clone uses the protected parameterless constructor, so the clone is not created
                ' against a document here.
                Return InitClone(New WOFLTable())
            End Function


            ''' <summary>
            ''' Creates the child tables (only specified events)
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' The new tables are not stored. Each child stays reachable only through what its
                ' constructor does with the Me it receives.
                Dim woflst01Table As New WOFLST01View.WOFLST01Table(Me)
                Dim woflst02Table As New WOFLST02View.WOFLST02Table(Me)
                Dim userdataenidberTable As New WOFLView.USERDATAENIDBERTable(Me)
                Dim userdatzuidberTable As New WOFLView.USERDATZUIDBERTable(Me)
				
                Dim contextTable As New WOFLView.CONTEXTTable(Me)
            End Sub

            ''' <summary>
            ''' Creates a new empty view using the passed parameters
            ''' </summary>
            ''' <param name="parentRelation">The relation between the created view and the parent row.</param>
            ''' <param name="parentRow">The row that contains the created view</param>
            ''' <returns>The view created</returns>
            Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
                ' Both arguments are ignored, so the result is always an unfiltered view of this
                ' table. The child tables instead pick a constructor by the parent row's type.
                Return New WOFLView(Me)

            End Function


            ''' <summary>
            ''' Creates a new standard UTable row and adds it.
            ''' Derived tables should create their own rows
            ''' </summary>
            ''' <returns>The newly created row</returns>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                ' Builds the table-level row. The view wraps such rows in WOFLRowView through its
                ' own NewRow.
                Return InitRow(New WOFLRow(Me))
            End Function


            ''' <summary>
            ''' Returns the correct type for rows of this table
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(WOFLRow)
                End Get
            End Property

            Public Class WOFLRow
                Inherits Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLView.WOFLTable.WOFLRow

                Public Sub New(ByVal table As WOFLTable)
                    MyBase.New(table)
                End Sub


            End Class

        End Class

		
        ''' <summary>
        ''' Class used to access row content
        ''' </summary>
        Public Class WOFLRowView
            Inherits Global.PO7DataClassLibrary.BaseTypes.PS.WOFL.WOFLView.WOFLRowView

            Public Sub New(ByVal container As WOFLView, ByVal innerRow As WOFLTable.WOFLRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class
	
End Namespace
