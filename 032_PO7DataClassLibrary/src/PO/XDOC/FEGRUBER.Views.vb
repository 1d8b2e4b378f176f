Imports ObroFen.Data
Namespace PO.XDOC

    ''' <summary>
    ''' View over FEGRUBERTable, a detail of XDOC rows. It can also nest under FEGRUBER rows or
    ''' stand as a root view.
    ''' </summary>
    Public Class FEGRUBERView
        Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.FEGRUBERView

        ''' <summary>
        ''' Root view over the table, built by CreateView when there is no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As FEGRUBERView.FEGRUBERTable)
            MyBase.New(mt)
        End Sub

        #Region "ComponentModel"
        ''' <summary>
        ''' Initializes a new instance of the <see cref="FEGRUBERView"></see> instance for a detail table that is embedded into
        ''' a <see cref="XDOCView.XDOCRowView"></see> row.
        ''' </summary>
        ''' <param name="parentRow">Parent <see cref="XDOCView.XDOCRowView"></see> row</param>
        ''' <param name="relation">Relation between parent and detail rows</param>
        Public Sub New(ByVal parentRow As XDOCView.XDOCRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a plain XDOCRow parent. CreateView chooses it when the parent is not
        ''' wrapped in an XDOCRowView.
        ''' </summary>
        Public Sub New(ByVal parentRow As XDOCView.XDOCTable.XDOCRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Initializes a new instance of the <see cref="FEGRUBERView"></see> instance for a detail table that is embedded into
        ''' a <see cref="FEGRUBERRowView"></see> row.
        ''' </summary>
        ''' <param name="parentRow">Parent FEGRUBERRowView row</param>
        ''' <param name="relation">Relation between parent and detail rows</param>
        Public Sub New(ByVal parentRow As FEGRUBERView.FEGRUBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Lets FEGRUBER data nest under a plain FEGRUBERRow.
        ''' </summary>
        Public Sub New(ByVal parentRow As FEGRUBERView.FEGRUBERTable.FEGRUBERRow, ByVal relation As ModelRelation)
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
            ' innerRow must be a FEGRUBERRow. Any other row type makes CType throw
            ' InvalidCastException.
            Return New FEGRUBERRowView(Me, CType(innerRow, FEGRUBERTable.FEGRUBERRow))
        End Function

        ''' <summary>
        ''' Returns the type of row-level object instance that this view handles
        ''' </summary>
        ''' <value>Type object for GUI handling of row data values</value>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Keep this equal to the type that NewRow returns.
                Return GetType(FEGRUBERView.FEGRUBERRowView)
            End Get
        End Property
        #End Region

        ''' <summary>
        ''' Declares no CreateChildTables override, so a clone gets only the child tables the base
        ''' type attaches.
        ''' </summary>
        Public Class FEGRUBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.FEGRUBERView.FEGRUBERTable

            #Region "Construction"
            ''' <summary>
            ''' Parentless table. Only Clone uses it, and InitClone supplies the structure.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' The parent has to be an XDOCTable. XDOCTable.CreateChildTables attaches the table
            ''' this way.
            ''' </summary>
            Public Sub New(ByVal parentTable As XDOCView.XDOCTable)
                MyBase.New(parentTable)
            End Sub
            #End Region


            #Region "Methods that are overridden by the ComponentModel"
            ''' <summary>
            ''' Clones the structure of the table
            ''' </summary>
            ''' <returns>The type cast result of a Clone call to this method</returns>
            Public Overrides Function Clone() As ModelTable
                ' Building the derived type keeps this class's overrides on the clone.
                Return Me.InitClone(New FEGRUBERView.FEGRUBERTable())
            End Function

            ''' <summary>
            ''' Creates a new view instance for the first master table in a document data source.
            ''' </summary>
            ''' <param name="parentRelation">Relation where the table is a child role</param>
            ''' <param name="parentRow">Parent row of the relation</param>
            ''' <returns>An object reference to a ComponentModel view instance</returns>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                'Root tables
                If parentRow Is Nothing Then
                    ' No parent row means a root view over this table.
                    Return New FEGRUBERView(Me)
                End If

                'Child tables
                If TypeOf parentRow Is XDOCView.XDOCRowView Then
                    ' The tests below match the parent's runtime type to a constructor overload.
                    ' The cast is checked by the TypeOf just before it.
                    Return New FEGRUBERView(CType(parentRow, XDOCView.XDOCRowView), parentRelation)
                End If

                If TypeOf parentRow Is XDOCView.XDOCTable.XDOCRow Then
                    Return New FEGRUBERView(CType(parentRow, XDOCView.XDOCTable.XDOCRow), parentRelation)
                End If

                If TypeOf parentRow Is FEGRUBERView.FEGRUBERRowView Then
                    Return New FEGRUBERView(CType(parentRow, FEGRUBERView.FEGRUBERRowView), parentRelation)
                End If

                If TypeOf parentRow Is FEGRUBERView.FEGRUBERTable.FEGRUBERRow Then
                    Return New FEGRUBERView(CType(parentRow, FEGRUBERView.FEGRUBERTable.FEGRUBERRow), parentRelation)
                End If

                'Any type of composition not supported? Then return default CreateView implementation result and let error be thrown
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates and initializes a new row for this table
            ''' </summary>
            ''' <returns>A reference to a ModelRowBase object</returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The row is tied to this table before InitRow prepares it.
                Return InitRow(New FEGRUBERTable.FEGRUBERRow(Me))
            End Function

            ''' <summary>
            ''' Defines a reference to the row-level type for this table
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Must name the type that NewRow builds.
                    Return GetType(FEGRUBERTable.FEGRUBERRow)
                End Get
            End Property

            #End Region

            Public Class FEGRUBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.FEGRUBERView.FEGRUBERTable.FEGRUBERRow

                #Region "Construction"
                Public Sub New(ByVal table As FEGRUBERTable)
                    MyBase.New(table)
                End Sub
                #End Region

            End Class
        End Class

        ''' <summary>
        ''' Row wrapper that FEGRUBERView.NewRow creates for each bound FEGRUBERRow.
        ''' </summary>
        Public Class FEGRUBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.FEGRUBERView.FEGRUBERRowView

            ''' <summary>
            ''' Creates any type of row-level object instance that is added to a DataView instance
            ''' </summary>
            ''' <param name="container">Parent <see cref="FEGRUBERView"></see> view that holds the row</param>
            ''' <param name="innerRow">Row to be handled by this object instance</param>
            Public Sub New(ByVal container As FEGRUBERView, ByVal innerRow As FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class
End Namespace
