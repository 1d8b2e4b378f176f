Imports ObroFen.Data
Namespace PO.XDOC

    ''' <summary>
    ''' View over STARTPARAMBERTable, a detail of XDOC rows. It may also sit under STARTPARAMBER
    ''' rows or serve as a root view.
    ''' </summary>
    Public Class STARTPARAMBERView
        Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.STARTPARAMBERView

        ''' <summary>
        ''' Root view. CreateView builds it when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As STARTPARAMBERView.STARTPARAMBERTable)
            MyBase.New(mt)
        End Sub

        #Region "ComponentModel"
        ''' <summary>
        ''' Initializes a new instance of the <see cref="STARTPARAMBERView"></see> instance for a detail table that is embedded into
        ''' a <see cref="XDOCView.XDOCRowView"></see> row.
        ''' </summary>
        ''' <param name="parentRow">Parent <see cref="XDOCView.XDOCRowView"></see> row</param>
        ''' <param name="relation">Relation between parent and detail rows</param>
        Public Sub New(ByVal parentRow As XDOCView.XDOCRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a plain XDOCRow parent, reached from CreateView by runtime type.
        ''' </summary>
        Public Sub New(ByVal parentRow As XDOCView.XDOCTable.XDOCRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        ''' <summary>
        ''' Initializes a new instance of the <see cref="STARTPARAMBERView"></see> instance for a detail table that is embedded into
        ''' a <see cref="STARTPARAMBERRowView"></see> row.
        ''' </summary>
        ''' <param name="parentRow">Parent STARTPARAMBERRowView row</param>
        ''' <param name="relation">Relation between parent and detail rows</param>
        Public Sub New(ByVal parentRow As STARTPARAMBERView.STARTPARAMBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Lets STARTPARAMBER data nest under a plain STARTPARAMBERRow.
        ''' </summary>
        Public Sub New(ByVal parentRow As STARTPARAMBERView.STARTPARAMBERTable.STARTPARAMBERRow, ByVal relation As ModelRelation)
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
            ' innerRow must be a STARTPARAMBERRow. A row of another table makes CType throw
            ' InvalidCastException.
            Return New STARTPARAMBERRowView(Me, CType(innerRow, STARTPARAMBERTable.STARTPARAMBERRow))
        End Function

        ''' <summary>
        ''' Returns the type of row-level object instance that this view handles
        ''' </summary>
        ''' <value>Type object for GUI handling of row data values</value>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Has to stay the type that NewRow creates.
                Return GetType(STARTPARAMBERView.STARTPARAMBERRowView)
            End Get
        End Property
        #End Region

        ''' <summary>
        ''' No CreateChildTables override is declared, so the base type alone decides which child
        ''' tables a clone receives.
        ''' </summary>
        Public Class STARTPARAMBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.STARTPARAMBERView.STARTPARAMBERTable

            #Region "Construction"
            ''' <summary>
            ''' Table with no parent. Clone is its only caller, and InitClone fills in the
            ''' structure.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Only an XDOCTable can be the parent. XDOCTable.CreateChildTables uses this
            ''' constructor to attach the table.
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
                ' The derived type is created so the clone keeps this class's CreateView and
                ' NewRow.
                Return Me.InitClone(New STARTPARAMBERView.STARTPARAMBERTable())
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
                    ' Without a parent row the result is a root view.
                    Return New STARTPARAMBERView(Me)
                End If

                'Child tables
                If TypeOf parentRow Is XDOCView.XDOCRowView Then
                    ' Each test below picks the overload for the parent's runtime type. A parent
                    ' type not listed falls through to the base implementation.
                    Return New STARTPARAMBERView(CType(parentRow, XDOCView.XDOCRowView), parentRelation)
                End If

                If TypeOf parentRow Is XDOCView.XDOCTable.XDOCRow Then
                    Return New STARTPARAMBERView(CType(parentRow, XDOCView.XDOCTable.XDOCRow), parentRelation)
                End If

                If TypeOf parentRow Is STARTPARAMBERView.STARTPARAMBERRowView Then
                    Return New STARTPARAMBERView(CType(parentRow, STARTPARAMBERView.STARTPARAMBERRowView), parentRelation)
                End If

                If TypeOf parentRow Is STARTPARAMBERView.STARTPARAMBERTable.STARTPARAMBERRow Then
                    Return New STARTPARAMBERView(CType(parentRow, STARTPARAMBERView.STARTPARAMBERTable.STARTPARAMBERRow), parentRelation)
                End If

                'Any type of composition not supported? Then return default CreateView implementation result and let error be thrown
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates and initializes a new row for this table
            ''' </summary>
            ''' <returns>A reference to a ModelRowBase object</returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The new row is bound to this table, then InitRow prepares it.
                Return InitRow(New STARTPARAMBERTable.STARTPARAMBERRow(Me))
            End Function

            ''' <summary>
            ''' Defines a reference to the row-level type for this table
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Must match the type that NewRow returns.
                    Return GetType(STARTPARAMBERTable.STARTPARAMBERRow)
                End Get
            End Property

            #End Region

            Public Class STARTPARAMBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.STARTPARAMBERView.STARTPARAMBERTable.STARTPARAMBERRow

                #Region "Construction"
                Public Sub New(ByVal table As STARTPARAMBERTable)
                    MyBase.New(table)
                End Sub
                #End Region

            End Class
        End Class

        ''' <summary>
        ''' Wrapper that STARTPARAMBERView.NewRow creates for each bound STARTPARAMBERRow.
        ''' </summary>
        Public Class STARTPARAMBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.STARTPARAMBERView.STARTPARAMBERRowView

            ''' <summary>
            ''' Creates any type of row-level object instance that is added to a DataView instance
            ''' </summary>
            ''' <param name="container">Parent <see cref="STARTPARAMBERView"></see> view that holds the row</param>
            ''' <param name="innerRow">Row to be handled by this object instance</param>
            Public Sub New(ByVal container As STARTPARAMBERView, ByVal innerRow As STARTPARAMBERView.STARTPARAMBERTable.STARTPARAMBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class
End Namespace
