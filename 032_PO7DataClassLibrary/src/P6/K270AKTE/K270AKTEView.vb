' Specializes the K270AKTE model types for GUI use and adds a nested BV_BEZFEGRUBER level below
' them. K270AKTEDocument supplies a GUI metadata environment and a dispatcher, and makes a
' K270AKTEView its main row container. That view sits over a new K270AKTETable, whose child tables
' include a BV_BEZFEGRUBERTable besides the two user-data tables. At both levels the view's NewRow
' wraps the table's row in the matching row view, and each RowType names the type its NewRow
' creates. BV_BEZFEGRUBER views can hang under a K270AKTE row or under another BV_BEZFEGRUBER row,
' and the table's CreateView picks the constructor from the parent row's type.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K270AKTE
    <ObroFen.ComponentModel.ModelDocument("P6.K270AKTE")>
    Public Class K270AKTEDocument
        Inherits BaseTypes.P6.K270AKTE.K270AKTEDocument
        Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            ' Replaces the base choice with a GUIMetadataEnvironment constructed around this
            ' document.
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Routes through the document constructor of K270AKTEView, which first creates a
            ' K270AKTETable for this document.
            Return New K270AKTEView(Me)
        End Function

        ''' <summary>
        ''' Set once during construction and ReadOnly afterwards, so Dispatcher returns the same
        ''' value for the document's whole life.
        ''' </summary>
        Private ReadOnly _Dispatcher As Windows.Threading.Dispatcher = GetDispatcher()

        Public ReadOnly Property Dispatcher As Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    Public Class K270AKTEView
        Inherits BaseTypes.P6.K270AKTE.K270AKTEView

        Sub New(ByVal document As K270AKTEDocument)
            Me.New(New K270AKTETable(document))
        End Sub
        Public Sub New(ByVal mt As K270AKTETable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As K270AKTERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K270AKTETable.K270AKTERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' A row that is not a K270AKTERow makes CType throw InvalidCastException.
            Return New K270AKTERowView(Me, CType(innerRow, K270AKTETable.K270AKTERow))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K270AKTERowView)
            End Get
        End Property

        Public Class K270AKTETable
            Inherits BaseTypes.P6.K270AKTE.K270AKTEView.K270AKTETable

            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal document As K270AKTEDocument)
                MyBase.New(document)
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Starts the clone through the protected parameterless constructor, so it has no
                ' document of its own; what is carried over is left to InitClone.
                Return InitClone(New K270AKTETable())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Besides the two user-data tables, this table gets a BV_BEZFEGRUBERTable, whose
                ' public constructor requires a K270AKTETable as parent. None of the instances is
                ' kept here, so any linking is done inside those constructors.
                Dim bv_bezfegruberTable As New BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable(Me)
                Dim userdataenidberTable As New K270AKTEView.USERDATAENIDBERTable(Me)
                Dim userdatzuidberTable As New K270AKTEView.USERDATZUIDBERTable(Me)
            End Sub
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Ignores both arguments and always returns an unparented view over this table,
                ' unlike BV_BEZFEGRUBERTable.CreateView below, which looks at the parent row.
                Return New K270AKTEView(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K270AKTERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K270AKTERow)
                End Get
            End Property

            Public Class K270AKTERow
                Inherits BaseTypes.P6.K270AKTE.K270AKTEView.K270AKTETable.K270AKTERow

                Public Sub New(ByVal table As K270AKTETable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class
        Public Class K270AKTERowView
            Inherits BaseTypes.P6.K270AKTE.K270AKTEView.K270AKTERowView

            Public Sub New(ByVal container As K270AKTEView, ByVal innerRow As K270AKTETable.K270AKTERow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' This view has no document constructor. It is built either directly over a table or beneath a
    ''' parent row. That parent may be a K270AKTE row or, for nesting, another BV_BEZFEGRUBER row,
    ''' each given either as a row view or as a raw table row.
    ''' </summary>
    Public Class BV_BEZFEGRUBERView
        Inherits BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView

        Public Sub New(ByVal mt As BV_BEZFEGRUBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As K270AKTEView.K270AKTERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K270AKTEView.K270AKTETable.K270AKTERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_BEZFEGRUBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' A row that is not a BV_BEZFEGRUBERRow makes CType throw InvalidCastException.
            Return New BV_BEZFEGRUBERRowView(Me, CType(innerRow, BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow))
        End Function


        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_BEZFEGRUBERRowView)
            End Get
        End Property


        Public Class BV_BEZFEGRUBERTable
            Inherits BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable

            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Public construction always needs a K270AKTETable as parent; in this file
            ''' K270AKTETable.CreateChildTables is where that happens.
            ''' </summary>
            Public Sub New(ByVal parentTable As K270AKTEView.K270AKTETable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BV_BEZFEGRUBERTable())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Both child tables are created from the base types directly, as this file defines
                ' no subclasses for them.
                Dim bezfegruberTable As New BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BEZFEGRUBERTable(Me)
                Dim farbeberTable As New BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.FARBEBERTable(Me)
            End Sub

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' A missing parent row gives an unparented view over this table. Otherwise the
                ' first TypeOf test that matches chooses the constructor, and the row-view types
                ' are tested before the raw row types. Example: a K270AKTERowView parent takes the
                ' second branch and goes, with parentRelation, to the matching constructor. A
                ' parent of any other type falls through to the base CreateView.
                If parentRow Is Nothing Then
                    Return New BV_BEZFEGRUBERView(Me)
                ElseIf TypeOf parentRow Is K270AKTEView.K270AKTERowView Then
                    Return New BV_BEZFEGRUBERView(CType(parentRow, K270AKTEView.K270AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is K270AKTEView.K270AKTETable.K270AKTERow Then
                    Return New BV_BEZFEGRUBERView(CType(parentRow, K270AKTEView.K270AKTETable.K270AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_BEZFEGRUBERView.BV_BEZFEGRUBERRowView Then
                    Return New BV_BEZFEGRUBERView(CType(parentRow, BV_BEZFEGRUBERView.BV_BEZFEGRUBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow Then
                    Return New BV_BEZFEGRUBERView(CType(parentRow, BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Builds a BV_BEZFEGRUBERRow bound to this table and lets InitRow prepare it;
                ' RowType below must keep naming this same row type.
                Return InitRow(New BV_BEZFEGRUBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_BEZFEGRUBERRow)
                End Get
            End Property

            Public Class BV_BEZFEGRUBERRow
                Inherits BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow

                Public Sub New(ByVal table As BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        Public Class BV_BEZFEGRUBERRowView
            Inherits BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BV_BEZFEGRUBERRowView

            Public Sub New(container As BV_BEZFEGRUBERView, innerRow As BV_BEZFEGRUBERView.BV_BEZFEGRUBERTable.BV_BEZFEGRUBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class

    End Class
End Namespace
