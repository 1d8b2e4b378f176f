' Specializes the HISTCNTXST02 level, a child of the HISTCNTX root, so the model creates this
' library's GUI-ready view, table and row types. The table builds rows via NewRow and views via
' CreateView, based on the runtime type of the parent row. In CreateChildTables it builds two
' base-library child tables, REFCNTXLFLDTable and REFIDLFLDTable. The view wraps every inner row
' in a HISTCNTXST02RowView, and parents may be rows or row views of HISTCNTX or of this level.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PS.HISTCNTX

    Public Class HISTCNTXST02View
        Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXST02View

        ''' <summary>
        ''' Parentless view over the whole table; CreateView returns it for a Nothing parent.
        ''' </summary>
        Public Sub New(ByVal mt As HISTCNTXST02Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The parent-row overloads forward row and relation to the base view; CreateView calls the
        ''' one that matches the parent's runtime type.
        ''' </summary>
        Public Sub New(ByVal parentRow As HISTCNTXView.HISTCNTXRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As HISTCNTXView.HISTCNTXTable.HISTCNTXRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As HISTCNTXST02RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As HISTCNTXST02Table.HISTCNTXST02Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The cast needs a HISTCNTXST02Row; other types throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New HISTCNTXST02RowView(Me, DirectCast(innerRow, HISTCNTXST02Table.HISTCNTXST02Row))
        End Function

        ''' <summary>
        ''' Same type as the row views NewRow(innerRow) builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(HISTCNTXST02RowView)
            End Get
        End Property

        Public Class HISTCNTXST02Table
            Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXST02View.HISTCNTXST02Table

            ''' <summary>
            ''' Takes no parent table, which Clone needs.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As HISTCNTXView.HISTCNTXTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' A new empty table is handed to InitClone, and its result is returned as the clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New HISTCNTXST02Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Both child tables use base-library types directly and get Me as their parent.
                Dim refcntxlfldTable As New PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXST02View.REFCNTXLFLDTable(Me)
                Dim refidlfldTable As New PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXST02View.REFIDLFLDTable(Me)
            End Sub

            ''' <summary>
            ''' The first matching test returns. For example, a HISTCNTXST02Row parent fails the
            ''' Nothing, HISTCNTXRowView, HISTCNTXRow and HISTCNTXST02RowView tests and becomes New
            ''' HISTCNTXST02View(row, parentRelation).
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New HISTCNTXST02View(Me)
                End If
                If TypeOf parentRow Is HISTCNTXView.HISTCNTXRowView Then
                    Return New HISTCNTXST02View(CType(parentRow, HISTCNTXView.HISTCNTXRowView), parentRelation)
                End If
                If TypeOf parentRow Is HISTCNTXView.HISTCNTXTable.HISTCNTXRow Then
                    Return New HISTCNTXST02View(CType(parentRow, HISTCNTXView.HISTCNTXTable.HISTCNTXRow), parentRelation)
                End If
                If TypeOf parentRow Is HISTCNTXST02RowView Then
                    Return New HISTCNTXST02View(CType(parentRow, HISTCNTXST02RowView), parentRelation)
                End If
                If TypeOf parentRow Is HISTCNTXST02Table.HISTCNTXST02Row Then
                    Return New HISTCNTXST02View(CType(parentRow, HISTCNTXST02Table.HISTCNTXST02Row), parentRelation)
                End If
                ' Unmatched parent types are passed to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Each new row belongs to this table and goes through InitRow.
                Return InitRow(New HISTCNTXST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(HISTCNTXST02Row)
                End Get
            End Property

            ''' <summary>
            ''' Row class of this level; beyond the base type, it only ties its constructor to
            ''' HISTCNTXST02Table.
            ''' </summary>
            Public Class HISTCNTXST02Row
                Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXST02View.HISTCNTXST02Table.HISTCNTXST02Row

                Public Sub New(ByVal table As HISTCNTXST02Table)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        Public Class HISTCNTXST02RowView
            Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXST02View.HISTCNTXST02RowView

            Public Sub New(ByVal container As HISTCNTXST02View, ByVal innerRow As HISTCNTXST02Table.HISTCNTXST02Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
