Imports ObroFen.Data
Namespace PO.DASB

    ''' <summary>
    ''' View over WIDGETIDTable for data binding. It can be a root view, or a detail view under a
    ''' DASBST01 row or under another WIDGETID row. WIDGETIDTable.CreateView picks which constructor
    ''' is used.
    ''' </summary>
    Public Class WIDGETIDView
        Inherits PO7DataClassLibrary.BaseTypes.PO.DASB.WIDGETIDView

        ''' <summary>
        ''' Root view over the table. CreateView uses it when no parent row is given.
        ''' </summary>
        Public Sub New(ByVal mt As WIDGETIDView.WIDGETIDTable)
            MyBase.New(mt)
        End Sub

        #Region "ComponentModel"
        ''' <summary>
        ''' Initializes a new instance of the <see cref="WIDGETIDView"></see> instance for a detail table that is embedded into
        ''' a <see cref="DASBST01View.DASBST01RowView"></see> row.
        ''' </summary>
        ''' <param name="parentRow">Parent <see cref="DASBST01View.DASBST01RowView"></see> row</param>
        ''' <param name="relation">Relation between parent and detail rows</param>
        Public Sub New(ByVal parentRow As DASBST01View.DASBST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes the plain table row instead of its row view. CreateView calls this overload when
        ''' the parent is a DASBST01Row.
        ''' </summary>
        Public Sub New(ByVal parentRow As DASBST01View.DASBST01Table.DASBST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Initializes a new instance of the <see cref="WIDGETIDView"></see> instance for a detail table that is embedded into
        ''' a <see cref="WIDGETIDRowView"></see> row.
        ''' </summary>
        ''' <param name="parentRow">Parent WIDGETIDRowView row</param>
        ''' <param name="relation">Relation between parent and detail rows</param>
        Public Sub New(ByVal parentRow As WIDGETIDView.WIDGETIDRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a plain WIDGETIDRow as parent, so WIDGETID detail data can nest under WIDGETID
        ''' rows as well as under DASBST01 rows.
        ''' </summary>
        Public Sub New(ByVal parentRow As WIDGETIDView.WIDGETIDTable.WIDGETIDRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Returns True if the view has a GUI interface, False otherwise.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Creates a new row-level object instance when data binding takes place
        ''' </summary>
        ''' <param name="innerRow">ModelRow instance that represents the row data values</param>
        ''' <returns>An object reference to the instance created</returns>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' innerRow must be a WIDGETIDRow. Any other row type makes CType throw
            ' InvalidCastException.
            Return New WIDGETIDRowView(Me, CType(innerRow, WIDGETIDTable.WIDGETIDRow))
        End Function

        ''' <summary>
        ''' Returns the type of row-level object instance that this view handles
        ''' </summary>
        ''' <value>Type object for GUI handling of row data values</value>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Must stay the type that NewRow creates, or the declared row type and the bound
                ' rows disagree.
                Return GetType(WIDGETIDView.WIDGETIDRowView)
            End Get
        End Property
        #End Region

        Public Class WIDGETIDTable
            Inherits PO7DataClassLibrary.BaseTypes.PO.DASB.WIDGETIDView.WIDGETIDTable

            #Region "Construction"
            ''' <summary>
            ''' Builds a table with no parent. Only Clone uses it, and InitClone then fills in the
            ''' structure.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As DASBST01View.DASBST01Table)
                MyBase.New(parentTable)
            End Sub
            #End Region


            #Region "Methods that are overridden by the ComponentModel"
            ''' <summary>
            ''' Clones the structure of the table
            ''' </summary>
            ''' <returns>The type cast result of a Clone call to this method</returns>
            Public Overrides Function Clone() As ModelTable
                ' Creating this subclass, not the base type, keeps the overrides below on the
                ' clone.
                Return Me.InitClone(New WIDGETIDView.WIDGETIDTable())
            End Function

            ''' <summary>
            ''' Collects all child tables for a particular detail table. Is used in the scope of a Clone call.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                'Attach child tables to this detail table, if any
                Dim childTable_WIDGETID_VALUEST01 As New WIDGETID_VALUEST01View.WIDGETID_VALUEST01Table(Me)
            End Sub

            ''' <summary>
            ''' Creates a new view instance for the first master table in a document data source.
            ''' </summary>
            ''' <param name="parentRelation">Relation where the table is a child role</param>
            ''' <param name="parentRow">Parent row of the relation</param>
            ''' <returns>An object reference to a ComponentModel view instance</returns>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                'Root tables
                If parentRow Is Nothing Then
                    ' No parent row means the table is bound on its own, as a root view.
                    Return New WIDGETIDView(Me)
                End If

                'Child tables
                If TypeOf parentRow Is DASBST01View.DASBST01RowView Then
                    ' Each test below picks the constructor overload for the parent's runtime
                    ' type. The cast cannot fail because TypeOf has just checked it.
                    Return New WIDGETIDView(CType(parentRow, DASBST01View.DASBST01RowView), parentRelation)
                End If

                If TypeOf parentRow Is DASBST01View.DASBST01Table.DASBST01Row Then
                    Return New WIDGETIDView(CType(parentRow, DASBST01View.DASBST01Table.DASBST01Row), parentRelation)
                End If

                If TypeOf parentRow Is WIDGETIDView.WIDGETIDRowView Then
                    Return New WIDGETIDView(CType(parentRow, WIDGETIDView.WIDGETIDRowView), parentRelation)
                End If

                If TypeOf parentRow Is WIDGETIDView.WIDGETIDTable.WIDGETIDRow Then
                    Return New WIDGETIDView(CType(parentRow, WIDGETIDView.WIDGETIDTable.WIDGETIDRow), parentRelation)
                End If

                'Any type of composition not supported? Then return default CreateView implementation result and let error be thrown
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates and initializes a new row for this table
            ''' </summary>
            ''' <returns>A reference to a ModelRowBase object</returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The row is bound to this table before InitRow prepares it, so InitRow gets the
                ' concrete WIDGETIDRow.
                Return InitRow(New WIDGETIDTable.WIDGETIDRow(Me))
            End Function

            ''' <summary>
            ''' Defines a reference to the row-level type for this table
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Must match the type that NewRow creates.
                    Return GetType(WIDGETIDTable.WIDGETIDRow)
                End Get
            End Property

            #End Region

            Public Class WIDGETIDRow
                Inherits PO7DataClassLibrary.BaseTypes.PO.DASB.WIDGETIDView.WIDGETIDTable.WIDGETIDRow

                #Region "Construction"
                Public Sub New(ByVal table As WIDGETIDTable)
                    MyBase.New(table)
                End Sub
                #End Region

            End Class
        End Class

        ''' <summary>
        ''' Row wrapper that WIDGETIDView.NewRow hands out during binding. It pairs one WIDGETIDRow
        ''' with the view that holds it.
        ''' </summary>
        Public Class WIDGETIDRowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.DASB.WIDGETIDView.WIDGETIDRowView

            ''' <summary>
            ''' Creates any type of row-level object instance that is added to a DataView instance
            ''' </summary>
            ''' <param name="container">Parent <see cref="WIDGETIDView"></see> view that holds the row</param>
            ''' <param name="innerRow">Row to be handled by this object instance</param>
            Public Sub New(ByVal container As WIDGETIDView, ByVal innerRow As WIDGETIDView.WIDGETIDTable.WIDGETIDRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class
End Namespace
