Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports System
Imports System.Windows.Threading
Imports PO7DataClassLibrary.PS.CNST.CNSTView
Imports ObroFen
Imports ObroFen.Data.Specialized.Interfaces


Namespace PS.CNST
    ''' <summary>
    ''' Top-level view over CNSTTable, built the same way as WOFLView.
    ''' </summary>
    Public Class CNSTView
	#Region "Inherited overridables"

        Inherits Global.PO7DataClassLibrary.BaseTypes.PS.CNST.CNSTView

        Public Sub New(ByVal document As CNSTDocument)
            ' Each view built from a document gets a new CNSTTable, so two views created this way
            ' never share a table.
            MyClass.New(New CNSTTable(document))
        End Sub

        Public Sub New(ByVal mt As CNSTTable)
            MyBase.New(mt)
        End Sub


        Public Sub New(ByVal parentRow As CNSTRowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As CNSTTable.CNSTRow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates a new row for this view, using the view's class
        ''' </summary>
        ''' <returns>The row created</returns>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As ModelRowBase
            ' The cast throws InvalidCastException if the row is not a CNSTRow.
            Return New CNSTRowView(Me, CType(innerRow, CNSTTable.CNSTRow))
        End Function


        ''' <summary>
        ''' Returns the correct type for rows of this table
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' The view reports the wrapper type, while CNSTTable.RowType reports CNSTRow.
                Return GetType(CNSTRowView)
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
        ''' Base table for CNSTView
        ''' </summary>
        Public Class CNSTTable
            Inherits Global.PO7DataClassLibrary.BaseTypes.PS.CNST.CNSTView.CNSTTable

            ''' <summary>
            ''' Used by Clone. A table built this way is not created against a document.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As CNSTDocument)
                MyBase.New(document)
            End Sub


            ''' <summary>
            ''' Creates a copy of the table's structure only
            ''' </summary>
            ''' <returns>A ModelTable with no data </returns>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return InitClone(New CNSTTable())
            End Function


            ''' <summary>
            ''' Creates the child tables (only specified events)
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' The new tables are not stored. The two user data tables are the same types
                ' WOFLTable creates, here created in the opposite order.
                Dim cnstst01Table As New CNSTST01View.CNSTST01Table(Me)
                Dim userdatzuidberTable As New CNSTView.USERDATZUIDBERTable(Me)
                Dim userdataenidberTable As New CNSTView.USERDATAENIDBERTable(Me)
				
            End Sub

            ''' <summary>
            ''' Creates a new empty view using the passed parameters
            ''' </summary>
            ''' <param name="parentRelation">The relation between the created view and the parent row.</param>
            ''' <param name="parentRow">The row that contains the created view</param>
            ''' <returns>The view created</returns>
            Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
                ' Both arguments are ignored, so the result is always an unfiltered view of this
                ' table.
                Return New CNSTView(Me)

            End Function


            ''' <summary>
            ''' Creates a new standard UTable row and adds it.
            ''' Derived tables should create their own rows
            ''' </summary>
            ''' <returns>The newly created row</returns>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                ' The row is created as a CNSTRow so that the view's NewRow cast succeeds.
                Return InitRow(New CNSTRow(Me))
            End Function


            ''' <summary>
            ''' Returns the correct type for rows of this table
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CNSTRow)
                End Get
            End Property

            Public Class CNSTRow
                Inherits Global.PO7DataClassLibrary.BaseTypes.PS.CNST.CNSTView.CNSTTable.CNSTRow

                Public Sub New(ByVal table As CNSTTable)
                    MyBase.New(table)
                End Sub


            End Class

        End Class

		
        ''' <summary>
        ''' Class used to access row content
        ''' </summary>
        Public Class CNSTRowView
            Inherits Global.PO7DataClassLibrary.BaseTypes.PS.CNST.CNSTView.CNSTRowView

            Public Sub New(ByVal container As CNSTView, ByVal innerRow As CNSTTable.CNSTRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class
	
End Namespace
