Imports ObroFen.Data
Namespace PO.DASB

    ''' <summary>
    ''' View over WIDGETID_VALUEST01Table. It stands as a root view, or as a detail view under a
    ''' WIDGETID row or under another WIDGETID_VALUEST01 row.
    ''' </summary>
    Public Class WIDGETID_VALUEST01View
        Inherits PO7DataClassLibrary.BaseTypes.PO.DASB.WIDGETID_VALUEST01View

        ''' <summary>
        ''' Root view over the table. CreateView uses it when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As WIDGETID_VALUEST01View.WIDGETID_VALUEST01Table)
            MyBase.New(mt)
        End Sub

        #Region "ComponentModel"
        ''' <summary>
        ''' Initializes a new instance of the <see cref="WIDGETID_VALUEST01View"></see> instance for a detail table that is embedded into
        ''' a <see cref="WIDGETIDView.WIDGETIDRowView"></see> row.
        ''' </summary>
        ''' <param name="parentRow">Parent <see cref="WIDGETIDView.WIDGETIDRowView"></see> row</param>
        ''' <param name="relation">Relation between parent and detail rows</param>
        Public Sub New(ByVal parentRow As WIDGETIDView.WIDGETIDRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a plain WIDGETIDRow parent. CreateView chooses it over the row-view
        ''' overload by runtime type.
        ''' </summary>
        Public Sub New(ByVal parentRow As WIDGETIDView.WIDGETIDTable.WIDGETIDRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Initializes a new instance of the <see cref="WIDGETID_VALUEST01View"></see> instance for a detail table that is embedded into
        ''' a <see cref="WIDGETID_VALUEST01RowView"></see> row.
        ''' </summary>
        ''' <param name="parentRow">Parent WIDGETID_VALUEST01RowView row</param>
        ''' <param name="relation">Relation between parent and detail rows</param>
        Public Sub New(ByVal parentRow As WIDGETID_VALUEST01View.WIDGETID_VALUEST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Lets WIDGETID_VALUEST01 data nest under its own rows. CreateView reaches this overload
        ''' for a plain WIDGETID_VALUEST01Row parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As WIDGETID_VALUEST01View.WIDGETID_VALUEST01Table.WIDGETID_VALUEST01Row, ByVal relation As ModelRelation)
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
            ' innerRow has to be a WIDGETID_VALUEST01Row. A row of any other table makes CType
            ' throw InvalidCastException.
            Return New WIDGETID_VALUEST01RowView(Me, CType(innerRow, WIDGETID_VALUEST01Table.WIDGETID_VALUEST01Row))
        End Function

        ''' <summary>
        ''' Returns the type of row-level object instance that this view handles
        ''' </summary>
        ''' <value>Type object for GUI handling of row data values</value>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Keep this in step with the type NewRow returns.
                Return GetType(WIDGETID_VALUEST01View.WIDGETID_VALUEST01RowView)
            End Get
        End Property
        #End Region

        Public Class WIDGETID_VALUEST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.DASB.WIDGETID_VALUEST01View.WIDGETID_VALUEST01Table

            #Region "Construction"
            ''' <summary>
            ''' Parentless table. It is reached only through Clone, where InitClone supplies the
            ''' structure.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' The parent must be a WIDGETIDTable. WIDGETIDTable.CreateChildTables attaches this
            ''' table through this constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As WIDGETIDView.WIDGETIDTable)
                MyBase.New(parentTable)
            End Sub
            #End Region


            #Region "Methods that are overridden by the ComponentModel"
            ''' <summary>
            ''' Clones the structure of the table
            ''' </summary>
            ''' <returns>The type cast result of a Clone call to this method</returns>
            Public Overrides Function Clone() As ModelTable
                ' Building the derived table type here means the clone keeps this class's
                ' CreateView and NewRow.
                Return Me.InitClone(New WIDGETID_VALUEST01View.WIDGETID_VALUEST01Table())
            End Function

            ''' <summary>
            ''' Collects all child tables for a particular detail table. Is used in the scope of a Clone call.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                'Attach child tables to this detail table, if any
                Dim childTable_ST00 As New PO7DataClassLibrary.BaseTypes.PO.DASB.WIDGETID_VALUEST01View.WIDGETID_VALUEST01ST00Table(Me)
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
                    ' Without a parent row the result is a root view over this table.
                    Return New WIDGETID_VALUEST01View(Me)
                End If

                'Child tables
                If TypeOf parentRow Is WIDGETIDView.WIDGETIDRowView Then
                    ' The four tests below each match one parent type and call the constructor for
                    ' it. A parent that matches none of them falls through to the base
                    ' implementation.
                    Return New WIDGETID_VALUEST01View(CType(parentRow, WIDGETIDView.WIDGETIDRowView), parentRelation)
                End If

                If TypeOf parentRow Is WIDGETIDView.WIDGETIDTable.WIDGETIDRow Then
                    Return New WIDGETID_VALUEST01View(CType(parentRow, WIDGETIDView.WIDGETIDTable.WIDGETIDRow), parentRelation)
                End If

                If TypeOf parentRow Is WIDGETID_VALUEST01View.WIDGETID_VALUEST01RowView Then
                    Return New WIDGETID_VALUEST01View(CType(parentRow, WIDGETID_VALUEST01View.WIDGETID_VALUEST01RowView), parentRelation)
                End If

                If TypeOf parentRow Is WIDGETID_VALUEST01View.WIDGETID_VALUEST01Table.WIDGETID_VALUEST01Row Then
                    Return New WIDGETID_VALUEST01View(CType(parentRow, WIDGETID_VALUEST01View.WIDGETID_VALUEST01Table.WIDGETID_VALUEST01Row), parentRelation)
                End If

                'Any type of composition not supported? Then return default CreateView implementation result and let error be thrown
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates and initializes a new row for this table
            ''' </summary>
            ''' <returns>A reference to a ModelRowBase object</returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The new row is tied to this table, then InitRow prepares it before it is
                ' returned.
                Return Me.InitRow(New WIDGETID_VALUEST01Table.WIDGETID_VALUEST01Row(Me))
            End Function

            ''' <summary>
            ''' Defines a reference to the row-level type for this table
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Has to name the same type that NewRow builds.
                    Return GetType(WIDGETID_VALUEST01Table.WIDGETID_VALUEST01Row)
                End Get
            End Property

            #End Region

            Public Class WIDGETID_VALUEST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.DASB.WIDGETID_VALUEST01View.WIDGETID_VALUEST01Table.WIDGETID_VALUEST01Row

                #Region "Construction"
                Public Sub New(ByVal table As WIDGETID_VALUEST01Table)
                    MyBase.New(table)
                End Sub
                #End Region

            End Class
        End Class

        ''' <summary>
        ''' Wrapper that the view's NewRow creates for each bound WIDGETID_VALUEST01Row, tying the
        ''' row to its containing view.
        ''' </summary>
        Public Class WIDGETID_VALUEST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.DASB.WIDGETID_VALUEST01View.WIDGETID_VALUEST01RowView

            ''' <summary>
            ''' Creates any type of row-level object instance that is added to a DataView instance
            ''' </summary>
            ''' <param name="container">Parent <see cref="WIDGETID_VALUEST01View"></see> view that holds the row</param>
            ''' <param name="innerRow">Row to be handled by this object instance</param>
            Public Sub New(ByVal container As WIDGETID_VALUEST01View, ByVal innerRow As WIDGETID_VALUEST01View.WIDGETID_VALUEST01Table.WIDGETID_VALUEST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class
End Namespace
