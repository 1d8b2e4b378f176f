' Typed view, table, row and row-view classes for the BEZEICHNUNGBER detail of a POAG record.
' BEZEICHNUNGBERTable is created as a child of POAGTable and builds BEZEICHNUNGBERView instances,
' which wrap each BEZEICHNUNGBERRow in a BEZEICHNUNGBERRowView. CreateView chooses a constructor
' from the runtime type of the parent row. When no typed match is found, it falls back to the base
' class.
Imports System
Imports ObroFen.Data
Imports ObroFen.Data.Filter
Imports ObroFen.Data.Specialized

' ReSharper disable RedundantNameQualifier

Namespace P6.POAG
    Public Class BEZEICHNUNGBERView
        Inherits BaseTypes.P6.POAG.BEZEICHNUNGBERView
        ' Don't run this on a server !

#Region "Constructors"

        ''' <summary>
        ''' Without a parent row the view sits directly on the table; the other constructors tie it
        ''' to a parent POAG or BEZEICHNUNGBER row or row view through the relation.
        ''' </summary>
        Public Sub New(ByVal mt As BEZEICHNUNGBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As POAGView.POAGRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As POAGView.POAGTable.POAGRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BEZEICHNUNGBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BEZEICHNUNGBERTable.BEZEICHNUNGBERRow, ByVal relation As ModelRelation)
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
            ' The inner row is cast with CType, so a row of another type throws here.
            Return New BEZEICHNUNGBERRowView(Me, CType(innerRow, BEZEICHNUNGBERTable.BEZEICHNUNGBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BEZEICHNUNGBERRowView)
            End Get
        End Property

#End Region

#Region "Table"

        ''' <summary>
        ''' Unlike the PAGE detail table, this table does not override CreateChildTables, which
        ''' leaves child-table creation to the base class.
        ''' </summary>
        Public Class BEZEICHNUNGBERTable
            Inherits BaseTypes.P6.POAG.BEZEICHNUNGBERView.BEZEICHNUNGBERTable

#Region "Constructors"

            ''' <summary>
            ''' Parameterless constructor for Clone, which fills the new instance through InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As POAGView.POAGTable)
                MyBase.New(parentTable)
            End Sub

#End Region

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BEZEICHNUNGBERTable())
            End Function


#Region "Create view"

            ''' <summary>
            ''' Checks the parent row in this order: POAGRowView, POAGRow, BEZEICHNUNGBERRowView,
            ''' BEZEICHNUNGBERRow, and the first successful TryCast picks the constructor. For
            ''' example, a POAGRow parent fails the first cast and succeeds on the second, giving
            ''' New BEZEICHNUNGBERView(row, parentRelation).
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim view As ObroFen.Data.ModelView
                ' A missing parent row yields a table-level view, and the relation is not used.
                If parentRow Is Nothing Then
                    view = New BEZEICHNUNGBERView(Me)
                Else
                    Dim pRow As POAGView.POAGRowView = TryCast(parentRow, POAGView.POAGRowView)
                    If pRow IsNot Nothing Then
                        view = New BEZEICHNUNGBERView(pRow, parentRelation)
                    Else
                        Dim row As POAGView.POAGTable.POAGRow = TryCast(parentRow, POAGView.POAGTable.POAGRow)
                        If row IsNot Nothing Then
                            view = New BEZEICHNUNGBERView(row, parentRelation)
                        Else
                            Dim rowView As BEZEICHNUNGBERRowView = TryCast(parentRow, BEZEICHNUNGBERRowView)
                            If rowView IsNot Nothing Then
                                view = New BEZEICHNUNGBERView(rowView, parentRelation)
                            Else
                                Dim ro As BEZEICHNUNGBERTable.BEZEICHNUNGBERRow = TryCast(parentRow, BEZEICHNUNGBERTable.BEZEICHNUNGBERRow)
                                If ro IsNot Nothing Then
                                    view = New BEZEICHNUNGBERView(ro, parentRelation)
                                Else
                                    ' Parent rows of any other type are handed to the base
                                    ' implementation unchanged.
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
                ' New rows are typed BEZEICHNUNGBERRow instances prepared by InitRow.
                Return InitRow(New BEZEICHNUNGBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BEZEICHNUNGBERRow)
                End Get
            End Property

#End Region ' Rows

#Region "Rows"

            ''' <summary>
            ''' Typed row bound to its BEZEICHNUNGBERTable; it adds nothing to its base.
            ''' </summary>
            Public Class BEZEICHNUNGBERRow
                Inherits BaseTypes.P6.POAG.BEZEICHNUNGBERView.BEZEICHNUNGBERTable.BEZEICHNUNGBERRow
                Public Sub New(ByVal table As BEZEICHNUNGBERTable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region ' Rows

        End Class

#End Region

#Region "Rowview"

        ''' <summary>
        ''' Row view over a single BEZEICHNUNGBERRow inside a BEZEICHNUNGBERView, with no additions
        ''' to its base.
        ''' </summary>
        Public Class BEZEICHNUNGBERRowView
            Inherits BaseTypes.P6.POAG.BEZEICHNUNGBERView.BEZEICHNUNGBERRowView
            Public Sub New(ByVal container As BEZEICHNUNGBERView, ByVal innerRow As BEZEICHNUNGBERTable.BEZEICHNUNGBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region ' Rowview
    End Class
End Namespace
