' Supplies the concrete view, table, row and row-view classes for an entity under P5ADRS, each
' extending its counterpart in BaseTypes without new state. The table builds two nested child
' tables, creates rows of its own row class and maps the runtime type of a parent row to the
' matching view constructor. The view's NewRow wraps inner table rows as BV_KALANDBERRowView.
' Parents can come from P5ADRS or from this entity itself, as rows or as row views.
Imports ObroFen.Data

Namespace PW.ADRS

    Public Class BV_KALANDBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_KALANDBERView

        ''' <summary>
        ''' Plain view over the given table, with no parent row; CreateView falls back to it when
        ''' parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BV_KALANDBERView.BV_KALANDBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Each parent-row overload accepts one concrete type, which lets CreateView choose by type
        ''' test and cast; every overload forwards row and relation to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Taking a row view of this entity as parent lets this view nest beneath a row of its own
        ''' kind.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_KALANDBERView.BV_KALANDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Always True, independent of the contained data.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' DirectCast raises InvalidCastException unless the inner row is a BV_KALANDBERRow or
            ' a subclass of it, so only that row type can be wrapped.
            Return New BV_KALANDBERView.BV_KALANDBERRowView(Me, DirectCast(innerRow, BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow))
        End Function

        ' strongly typed members View
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_KALANDBERView.BV_KALANDBERRowView)
            End Get
        End Property

#Region " Inner Class BV_KALANDBERTable"
        ''' <summary>
        ''' Table for this entity; the public constructor attaches it under a P5ADRS table.
        ''' </summary>
        Public Class BV_KALANDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_KALANDBERView.BV_KALANDBERTable

            ''' <summary>
            ''' Protected, so outside code has to give a parent; Clone uses this constructor to get
            ''' a parentless derived instance.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
                MyBase.New(parentTable)
            End Sub        ' New

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim Table As BV_KALANDBERTable    ' use implementation class instance !

                ' Creating this derived class instead of the base keeps the CreateView, NewRow and
                ' RowType overrides on the copy.
                Table = New BV_KALANDBERTable             ' use implementation class instance !

                ' This method copies the expression and extended-property collections and nothing
                ' else; the clone has no parent table.
                Me.Expressions.CopyTo(Table.Expressions)
                Me.ExtendedProperties.CopyTo(Table.ExtendedProperties)

                Return Table

            End Function

            '''*****************************************************************************************
            ''' <summary>Create nested child tables.</summary>
            '''*****************************************************************************************
            Protected Overrides Sub CreateChildTables()

                ' Both child tables receive this table as argument; the locals are discarded, so
                ' any link to this table is made inside those constructors.
                Dim KaLandTable As New PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_KALANDBERView.KALANDBERTable(Me)
                Dim KaAdrsTable As New PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_KALANDBERView.KAADRSBERTable(Me)
            End Sub        ' CreateChildTables

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim Result As ModelView

                ' parentRelation plays no part when there is no parent row.
                If parentRow Is Nothing Then
                    Result = New BV_KALANDBERView(Me)   ' new view of a single table
                Else
                    ' Tests are checked in order and the first match wins; for example, a
                    ' BV_KALANDBERRow parent passes only the fourth test and yields a view built
                    ' from that row and parentRelation.
                    If TypeOf (parentRow) Is P5ADRSView.P5ADRSRowView Then
                        Result = New BV_KALANDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                    ElseIf TypeOf (parentRow) Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                        Result = New BV_KALANDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                    ElseIf TypeOf (parentRow) Is BV_KALANDBERView.BV_KALANDBERRowView Then
                        Result = New BV_KALANDBERView(DirectCast(parentRow, BV_KALANDBERView.BV_KALANDBERRowView), parentRelation)
                    ElseIf TypeOf (parentRow) Is BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow Then
                        Result = New BV_KALANDBERView(DirectCast(parentRow, BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow), parentRelation)
                    Else
                        ' Any other parent type is passed to the base class to decide.
                        Result = MyBase.CreateView(parentRelation, parentRow)
                    End If
                End If

                Return Result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Constructs a row bound to this table, runs it through InitRow and returns what
                ' InitRow gives back.
                Return MyBase.InitRow(New BV_KALANDBERRow(Me))
            End Function

            ' strongly typed members Table
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_KALANDBERRow)
                End Get
            End Property


#Region " Inner Class BV_KALANDBERRow"
            ''' <summary>
            ''' Row class that NewRow instantiates; its only addition is a constructor that binds it
            ''' to a BV_KALANDBERTable.
            ''' </summary>
            Public Class BV_KALANDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow

                Public Sub New(ByVal table As BV_KALANDBERTable)

                    MyBase.New(table)

                End Sub

            End Class        ' BV_KALANDBERRow
#End Region

        End Class        ' BV_KALANDBERTable
#End Region

#Region " Inner Class BV_KALANDBERRowView"
        ''' <summary>
        ''' Row view created by the view for each inner row; it pairs the containing view with that
        ''' row.
        ''' </summary>
        Public Class BV_KALANDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_KALANDBERView.BV_KALANDBERRowView

            Public Sub New(ByVal container As BV_KALANDBERView, ByVal innerRow As BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow)

                MyBase.New(container, innerRow)

            End Sub

        End Class    ' BV_KALANDBERRowView
#End Region

    End Class        ' BV_KALANDBERView

End Namespace
