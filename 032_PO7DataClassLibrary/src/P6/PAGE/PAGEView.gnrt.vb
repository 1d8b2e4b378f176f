' Typed view, table, row and row-view classes for the BV_PREISBER detail of a PAGE record.
' BV_PREISBERTable creates a BV_PREISBERView, whose NewRow wraps each
' BV_PREISBERTable.BV_PREISBERRow in a BV_PREISBERRowView, and the table's own NewRow produces the
' typed row. A view can sit on the table itself or under a parent row, which may be a PAGE row or
' row view or a BV_PREISBER row or row view. CreateView picks the matching constructor from the
' parent's runtime type.
Imports System
Imports ObroFen.Data
Imports ObroFen.Data.Filter
Imports ObroFen.Data.Specialized

' ReSharper disable RedundantNameQualifier

Namespace P6.PAGE
    Public Class BV_PREISBERView
        Inherits BaseTypes.P6.PAGE.BV_PREISBERView
        ' Don't run this on a server !

#Region "Constructors"

        ''' <summary>
        ''' The table-only constructor gives a view with no parent row; the four others bind the
        ''' view to a parent row through the given relation.
        ''' </summary>
        Public Sub New(ByVal mt As BV_PREISBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As PAGEView.PAGERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As PAGEView.PAGETable.PAGERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_PREISBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_PREISBERTable.BV_PREISBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#Region "Row property"

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Assumes the inner row handed in is a BV_PREISBERRow; a row of any other type makes
            ' CType throw.
            Return New BV_PREISBERRowView(Me, CType(innerRow, BV_PREISBERTable.BV_PREISBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_PREISBERRowView)
            End Get
        End Property

#End Region

#Region "Table"

        Public Class BV_PREISBERTable
            Inherits BaseTypes.P6.PAGE.BV_PREISBERView.BV_PREISBERTable

#Region "Constructors"

            ''' <summary>
            ''' Parameterless constructor used by Clone, which passes the fresh instance to
            ''' InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As PAGEView.PAGETable)
                MyBase.New(parentTable)
            End Sub

#End Region

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BV_PREISBERTable())
            End Function

#Region "Child tables"

            ''' <summary>
            ''' Builds the PREISBER and TAXANLASSBER child tables, each constructed with this table
            ''' as its parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' Hint -  build child tables
                Dim preisberTable As New BaseTypes.P6.PAGE.BV_PREISBERView.PREISBERTable(Me)
                ' Hint -  build child tables
                Dim taxanlassberTable As New BaseTypes.P6.PAGE.BV_PREISBERView.TAXANLASSBERTable(Me)
            End Sub

#End Region


#Region "Create view"

            ''' <summary>
            ''' Tries the parent row against four types in a fixed order: PAGERowView, PAGERow,
            ''' BV_PREISBERRowView, then BV_PREISBERRow, and uses the first match. For example, a
            ''' PAGERowView parent gives New BV_PREISBERView(pRow, parentRelation).
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim view As ObroFen.Data.ModelView
                ' Without a parent row the view covers this table directly and the relation is not
                ' used.
                If parentRow Is Nothing Then
                    view = New BV_PREISBERView(Me)
                Else
                    Dim pRow As PAGEView.PAGERowView = TryCast(parentRow, PAGEView.PAGERowView)
                    If pRow IsNot Nothing Then
                        view = New BV_PREISBERView(pRow, parentRelation)
                    Else
                        Dim row As PAGEView.PAGETable.PAGERow = TryCast(parentRow, PAGEView.PAGETable.PAGERow)
                        If row IsNot Nothing Then
                            view = New BV_PREISBERView(row, parentRelation)
                        Else
                            Dim rowView As BV_PREISBERRowView = TryCast(parentRow, BV_PREISBERRowView)
                            If rowView IsNot Nothing Then
                                view = New BV_PREISBERView(rowView, parentRelation)
                            Else
                                Dim ro As BV_PREISBERTable.BV_PREISBERRow = TryCast(parentRow, BV_PREISBERTable.BV_PREISBERRow)
                                If ro IsNot Nothing Then
                                    view = New BV_PREISBERView(ro, parentRelation)
                                Else
                                    ' A parent row of none of the four types falls through to the
                                    ' base implementation.
                                    view = MyBase.CreateView(parentRelation, parentRow)
                                End If
                            End If
                        End If
                    End If
                End If
                Return view
            End Function

#End Region

#Region "Rows"

            Public Overrides Function NewRow() As ModelRowBase
                ' New rows are typed BV_PREISBERRow instances passed through InitRow before being
                ' returned.
                Return InitRow(New BV_PREISBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_PREISBERRow)
                End Get
            End Property

#End Region ' Rows

#Region "Rows"

            Public Class BV_PREISBERRow
                Inherits BaseTypes.P6.PAGE.BV_PREISBERView.BV_PREISBERTable.BV_PREISBERRow
                Public Sub New(ByVal table As BV_PREISBERTable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region ' Rows

        End Class

#End Region

#Region "Rowview"

        ''' <summary>
        ''' Row view that pairs a BV_PREISBERView with one BV_PREISBERRow; it adds nothing to its
        ''' base.
        ''' </summary>
        Public Class BV_PREISBERRowView
            Inherits BaseTypes.P6.PAGE.BV_PREISBERView.BV_PREISBERRowView
            Public Sub New(ByVal container As BV_PREISBERView, ByVal innerRow As BV_PREISBERTable.BV_PREISBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region ' Rowview
    End Class
End Namespace
