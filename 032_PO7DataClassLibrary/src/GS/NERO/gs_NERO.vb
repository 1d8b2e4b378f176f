' Declares the GS.NERO document and the view, table and row classes for its main NERO data and for
' NEROST01 data beneath it, each deriving from generated base types. The document stores a
' dispatcher when it is constructed and builds its main row container as a NEROView, which creates
' a new NEROTable for the document. The NEROTable builds NEROST01, NEROST02 and CONTEXT tables
' under itself, and the NEROST01Table in turn builds two further child tables. Views wrap inner
' rows in matching row views, and the NEROST01 table chooses a view constructor from the runtime
' type of the parent row.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel

Namespace GS.NERO

    ''' <summary>
    ''' The attribute tags this document class with the key "GS.NERO", the same string as the
    ''' enclosing namespace.
    ''' </summary>
    <ObroFen.ComponentModel.ModelDocumentAttribute("GS.NERO")> _
    Public Class NERODocument
        Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NERODocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' Returns a GUI metadata environment built around this particular document instance.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Each call yields a new NEROView and, through it, a new NEROTable owned by this
            ' document.
            Return New NEROView(Me)
        End Function

#Region "GUI extensions"


#Region "GUI specific disposable objects"
        Private _Dispatcher As System.Windows.Threading.Dispatcher
        ''' <summary>
        ''' The dispatcher is fetched once, here, and the Dispatcher property returns this stored
        ''' value for the rest of the document's life.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            _Dispatcher = ModelDocument.GetDispatcher()
        End Sub
        Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property
#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

    End Class

    Public Class NEROView
        Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROView
#Region "Constructors"


        ''' <summary>
        ''' Builds a new NEROTable for the document and chains to the table constructor, so views
        ''' made this way never share a table.
        ''' </summary>
        Public Sub New(ByVal document As NERODocument)
            Me.New(New NEROTable(document))
        End Sub

        Public Sub New(ByVal mt As NEROView.NEROTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' NEROTable.CreateView never uses these parent-row overloads; it always returns a
        ''' top-level view.
        ''' </summary>
        Public Sub New(ByVal parentRow As NEROView.NERORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As NEROView.NEROTable.NERORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Throws InvalidCastException unless innerRow is a NERORow, the type NEROTable.NewRow
        ''' creates.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New NERORowView(Me, CType(innerRow, NEROTable.NERORow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(NERORowView)
            End Get
        End Property
#Region "Tables"
        Public Class NEROTable
            Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROView.NEROTable

#Region "Constructors"

            ' Must be used only by Clone()
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal document As NERODocument)
                MyBase.New(document)
            End Sub

#End Region

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The protected constructor gives an empty NEROTable for InitClone to fill, so the
                ' clone keeps the derived type.
                Return MyBase.InitClone(New NEROTable())
            End Function


            ''' <summary>
            ''' Constructs three child tables with this table as their parent. The locals are not
            ''' read again, so each child's tie to NERO depends on its constructor's handling of the
            ''' parent argument.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim nerost01Table As New NEROST01View.NEROST01Table(Me)
                Dim nerost02Table As New NEROST02View.NEROST02Table(Me)
                Dim contextTable As New CONTEXTTable(Me)
            End Sub

            ''' <summary>
            ''' Both arguments are ignored and the result is always a view directly over this table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New NEROView(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creating NERORow here keeps the cast in NEROView.NewRow valid.
                Return InitRow(New NERORow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(NERORow)
                End Get
            End Property

#Region "Rows"
            Public Class NERORow
                Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROView.NEROTable.NERORow

                Public Sub New(ByVal table As NEROTable)
                    MyBase.New(table)
                End Sub


            End Class 'NERORow
#End Region

        End Class 'NEROTable
#End Region

#Region "Rows"
        Public Class NERORowView
            Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROView.NERORowView
            Public Sub New(ByVal container As NEROView, ByVal innerRow As NEROView.NEROTable.NERORow)
                MyBase.New(container, innerRow)
            End Sub

        End Class 'NERORowView

#End Region

    End Class 'NEROView

    ''' <summary>
    ''' Child view of NERO data: it can sit directly over its table, beneath a NERO row or row view,
    ''' or beneath a NEROST01 row of its own type.
    ''' </summary>
    Public Class NEROST01View
        Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01View
#Region "Constructors"

        Public Sub New(ByVal mt As NEROST01View.NEROST01Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As NEROView.NERORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As NEROView.NEROTable.NERORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' These overloads let a NEROST01 view nest beneath a NEROST01 row, so the data can form a
        ''' hierarchy with itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As NEROST01View.NEROST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As NEROST01View.NEROST01Table.NEROST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' Throws InvalidCastException unless innerRow is a NEROST01Row, the type
            ' NEROST01Table.NewRow produces.
            Return New NEROST01RowView(Me, CType(innerRow, NEROST01Table.NEROST01Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(NEROST01RowView)
            End Get
        End Property
#Region "Tables"
        Public Class NEROST01Table
            Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01View.NEROST01Table

#Region "Constructors"

            ' Must be used only by Clone()
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' The parent must be the NERO table; NEROTable.CreateChildTables passes itself here.
            ''' </summary>
            Public Sub New(ByVal parentTable As NEROView.NEROTable)
                MyBase.New(parentTable)
            End Sub

#End Region

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New NEROST01Table())
            End Function


            ''' <summary>
            ''' Makes NEROST01 a middle level: its parent is NERO, and it builds the NEROST01ST01
            ''' and NEROST01ST02 tables with itself as parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim nerost01st01Table As New NEROST01ST01View.NEROST01ST01Table(Me)
                Dim nerost01st02Table As New NEROST01ST02View.NEROST01ST02Table(Me)
            End Sub

            ''' <summary>
            ''' For example, a NERORowView parent goes to the NERORowView overload with
            ''' parentRelation, Nothing yields an unparented view, and any unlisted row type is
            ''' passed to the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    Return New NEROST01View(Me)
                ElseIf TypeOf parentRow Is NEROView.NERORowView Then
                    Return New NEROST01View(CType(parentRow, NEROView.NERORowView), parentRelation)
                ElseIf TypeOf parentRow Is NEROView.NEROTable.NERORow Then
                    Return New NEROST01View(CType(parentRow, NEROView.NEROTable.NERORow), parentRelation)
                ElseIf TypeOf parentRow Is NEROST01View.NEROST01RowView Then
                    Return New NEROST01View(CType(parentRow, NEROST01View.NEROST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is NEROST01View.NEROST01Table.NEROST01Row Then
                    Return New NEROST01View(CType(parentRow, NEROST01View.NEROST01Table.NEROST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Producing NEROST01Row here is what keeps the NEROST01View.NewRow cast valid.
                Return InitRow(New NEROST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(NEROST01Row)
                End Get
            End Property

#Region "Rows"
            Public Class NEROST01Row
                Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01View.NEROST01Table.NEROST01Row

                Public Sub New(ByVal table As NEROST01Table)
                    MyBase.New(table)
                End Sub


            End Class 'NEROST01Row
#End Region

        End Class 'NEROST01Table
#End Region

#Region "Rows"
        Public Class NEROST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.GS.NERO.NEROST01View.NEROST01RowView
            ''' <summary>
            ''' Wraps one NEROST01Row for its container view; NEROST01View.NewRow supplies both
            ''' arguments.
            ''' </summary>
            Public Sub New(ByVal container As NEROST01View, ByVal innerRow As NEROST01View.NEROST01Table.NEROST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class 'NEROST01RowView

#End Region

    End Class 'NEROST01View

End Namespace 'PO7DataClassLibrary.GS.NERO
