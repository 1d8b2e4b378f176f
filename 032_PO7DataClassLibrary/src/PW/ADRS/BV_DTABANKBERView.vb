' Defines the concrete view, table, row and row-view classes for an entity under P5ADRS as thin
' subclasses of the matching BaseTypes classes. The table creates six nested child tables, makes
' rows of this file's row class and chooses a view constructor from the runtime type of a given
' parent row. The view turns each inner table row into a BV_DTABANKBERRowView through its NewRow
' override. A parent can be a P5ADRS row or row view, or a row or row view of this same entity.
Imports ObroFen.Data

Namespace PW.ADRS

    Public Class BV_DTABANKBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_DTABANKBERView

        ''' <summary>
        ''' View over the table alone; CreateView uses this constructor when no parent row is
        ''' passed.
        ''' </summary>
        Public Sub New(ByVal mt As BV_DTABANKBERView.BV_DTABANKBERTable)

            MyBase.New(mt)

        End Sub

        ''' <summary>
        ''' The parent-row constructors are overloads that differ only in parameter type, so
        ''' CreateView can reach each through a cast after a type test; all of them forward row and
        ''' relation to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        ''' <summary>
        ''' A row view of this same entity may act as parent, so views of this kind can nest under
        ''' rows of their own kind.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_DTABANKBERView.BV_DTABANKBERRowView, ByVal relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Public Sub New(ByVal parentRow As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow, ByVal relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        ''' <summary>
        ''' Fixed at True, with no check of the view's contents.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' If the inner row is not a BV_DTABANKBERRow or a subclass of it, DirectCast raises
            ' InvalidCastException instead of creating a row view.
            Return New BV_DTABANKBERView.BV_DTABANKBERRowView(Me, DirectCast(innerRow, BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow))
        End Function

        ' strongly typed members View
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_DTABANKBERView.BV_DTABANKBERRowView)
            End Get
        End Property

#Region " Inner Class BV_DTABANKBERTable"
        ''' <summary>
        ''' Table for this entity, whose public constructor takes the P5ADRS table as parent.
        ''' </summary>
        Public Class BV_DTABANKBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_DTABANKBERView.BV_DTABANKBERTable

            ''' <summary>
            ''' The body is empty, but Visual Basic still calls the base class's parameterless
            ''' constructor implicitly; Clone depends on this constructor because it has no parent
            ''' to pass.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)

                MyBase.New(parentTable)

            End Sub        ' New

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim Table As BV_DTABANKBERTable    ' use implementation class instance !

                ' An instance of the derived class, not the base one, so the clone keeps the
                ' overrides that create this file's views and rows.
                Table = New BV_DTABANKBERTable             ' use implementation class instance !

                ' Only expressions and extended properties move to the clone here; it gets no
                ' parent table and no rows from this method.
                Me.Expressions.CopyTo(Table.Expressions)
                Me.ExtendedProperties.CopyTo(Table.ExtendedProperties)

                Return Table

            End Function

            '''*****************************************************************************************
            ''' <summary>Create nested child tables.</summary>
            '''*****************************************************************************************
            Protected Overrides Sub CreateChildTables()

                ' All six child tables are constructed with this table as argument and their
                ' locals are not used afterwards, so the only effect comes from the constructors
                ' themselves.
                Dim BezTable As New PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_DTABANKBERView.DTABANKBEZBERTable(Me)

                Dim StrTable As New PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_DTABANKBERView.DTABANKSTRBERTable(Me)

                Dim OrtTable As New PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_DTABANKBERView.DTABANKORTBERTable(Me)

                Dim LandTable As New PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_DTABANKBERView.DTABANKLANDBERTable(Me)

                Dim BlzTable As New PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_DTABANKBERView.DTABANKBLZBERTable(Me)

                Dim KtoNrTable As New PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_DTABANKBERView.DTABANKKTONRBERTable(Me)

            End Sub        ' CreateChildTables

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim Result As ModelView

                ' With parentRow Nothing the relation is not used at all.
                If parentRow Is Nothing Then
                    Result = New BV_DTABANKBERView(Me)   ' new view of a single table
                Else
                    ' The first matching test decides the result; for example, a
                    ' BV_DTABANKBERRowView parent fails the first two tests, matches the third and
                    ' gets a view nested under that row view through parentRelation.
                    If TypeOf (parentRow) Is P5ADRSView.P5ADRSRowView Then
                        Result = New BV_DTABANKBERView(DirectCast(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                    ElseIf TypeOf (parentRow) Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                        Result = New BV_DTABANKBERView(DirectCast(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                    ElseIf TypeOf (parentRow) Is BV_DTABANKBERView.BV_DTABANKBERRowView Then
                        Result = New BV_DTABANKBERView(DirectCast(parentRow, BV_DTABANKBERView.BV_DTABANKBERRowView), parentRelation)
                    ElseIf TypeOf (parentRow) Is BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow Then
                        Result = New BV_DTABANKBERView(DirectCast(parentRow, BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow), parentRelation)
                    Else
                        ' Any parent outside the four handled types is left to the base
                        ' implementation.
                        Result = MyBase.CreateView(parentRelation, parentRow)
                    End If
                End If

                Return Result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The new row is bound to this table at construction, passed through InitRow, and
                ' InitRow's return value becomes the result.
                Return MyBase.InitRow(New BV_DTABANKBERRow(Me))
            End Function

            ' strongly typed members Table
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_DTABANKBERRow)
                End Get
            End Property


#Region " Inner Class BV_DTABANKBERRow"
            ''' <summary>
            ''' Row type that NewRow produces; it only adds a constructor that binds it to a
            ''' BV_DTABANKBERTable.
            ''' </summary>
            Public Class BV_DTABANKBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow

                Public Sub New(ByVal table As BV_DTABANKBERTable)

                    MyBase.New(table)

                End Sub

            End Class        ' BV_DTABANKBERRow
#End Region

        End Class        ' BV_DTABANKBERTable
#End Region

#Region " Inner Class BV_DTABANKBERRowView"
        ''' <summary>
        ''' Row view that the view creates for each inner row, holding both the containing view and
        ''' that row.
        ''' </summary>
        Public Class BV_DTABANKBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_DTABANKBERView.BV_DTABANKBERRowView

            Public Sub New(ByVal container As BV_DTABANKBERView, ByVal innerRow As BV_DTABANKBERView.BV_DTABANKBERTable.BV_DTABANKBERRow)

                MyBase.New(container, innerRow)

            End Sub

        End Class    ' BV_DTABANKBERRowView
#End Region

    End Class        ' BV_DTABANKBERView


End Namespace
