' Specializes the HISTCNTXST01 level, a child of the HISTCNTX root, so the model creates this
' library's GUI-ready view, table and row types. The table builds rows through NewRow and views
' through CreateView, based on the runtime type of the parent row. In CreateChildTables it builds
' two child tables: the GUI subclass HISTCNTXST01ST01Table and the base-library LFLDTable. The
' view wraps each inner row in a HISTCNTXST01RowView, and parents may come from the HISTCNTX level
' or this one.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PS.HISTCNTX

    Public Class HISTCNTXST01View
        Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXST01View

        ''' <summary>
        ''' View over the whole table with no parent row, the form CreateView picks for a Nothing
        ''' parent.
        ''' </summary>
        Public Sub New(ByVal mt As HISTCNTXST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent-row overloads pass row and relation unchanged to the base view; CreateView
        ''' chooses among them by runtime type.
        ''' </summary>
        Public Sub New(ByVal parentRow As HISTCNTXView.HISTCNTXRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As HISTCNTXView.HISTCNTXTable.HISTCNTXRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As HISTCNTXST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As HISTCNTXST01Table.HISTCNTXST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast requires a HISTCNTXST01Row; any other row type throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New HISTCNTXST01RowView(Me, DirectCast(innerRow, HISTCNTXST01Table.HISTCNTXST01Row))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(HISTCNTXST01RowView)
            End Get
        End Property

        Public Class HISTCNTXST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXST01View.HISTCNTXST01Table

            ''' <summary>
            ''' Lets Clone create an instance that has no parent table.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As HISTCNTXView.HISTCNTXTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' The clone is an empty table passed through InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New HISTCNTXST01Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Using this library's HISTCNTXST01ST01Table makes the nested level produce
                ' GUI-ready views and rows, while LFLDTable is taken from the base library as is.
                ' Each child table receives Me as its parent.
                Dim histcntxst01st01Table As New HISTCNTXST01ST01View.HISTCNTXST01ST01Table(Me)
                Dim lfldTable As New PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXST01View.LFLDTable(Me)
            End Sub

            ''' <summary>
            ''' Checks run in order and the first match returns. A HISTCNTXRowView parent, for
            ''' example, fails the Nothing test and gives New HISTCNTXST01View(rowView,
            ''' parentRelation).
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New HISTCNTXST01View(Me)
                End If
                If TypeOf parentRow Is HISTCNTXView.HISTCNTXRowView Then
                    Return New HISTCNTXST01View(CType(parentRow, HISTCNTXView.HISTCNTXRowView), parentRelation)
                End If
                If TypeOf parentRow Is HISTCNTXView.HISTCNTXTable.HISTCNTXRow Then
                    Return New HISTCNTXST01View(CType(parentRow, HISTCNTXView.HISTCNTXTable.HISTCNTXRow), parentRelation)
                End If
                If TypeOf parentRow Is HISTCNTXST01RowView Then
                    Return New HISTCNTXST01View(CType(parentRow, HISTCNTXST01RowView), parentRelation)
                End If
                If TypeOf parentRow Is HISTCNTXST01Table.HISTCNTXST01Row Then
                    Return New HISTCNTXST01View(CType(parentRow, HISTCNTXST01Table.HISTCNTXST01Row), parentRelation)
                End If
                ' Other parent types go to the base class.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Bound to this table, then passed through InitRow.
                Return InitRow(New HISTCNTXST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(HISTCNTXST01Row)
                End Get
            End Property

            Public Class HISTCNTXST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXST01View.HISTCNTXST01Table.HISTCNTXST01Row

                Public Sub New(ByVal table As HISTCNTXST01Table)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        Public Class HISTCNTXST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXST01View.HISTCNTXST01RowView

            Public Sub New(ByVal container As HISTCNTXST01View, ByVal innerRow As HISTCNTXST01Table.HISTCNTXST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
