' Supplies the concrete view, table, row and row-view classes for one entity under P5ADRS, each a
' thin subclass of its match in PO7DataClassLibrary.BaseTypes. The table builds two nested child
' tables, makes rows of its own row class and picks a view constructor from the runtime type of
' the parent row it receives. The view's NewRow wraps each inner table row in this file's row
' view. A parent can be a row or row view of P5ADRS or of this entity itself.
Imports ObroFen.Data

Namespace PW.ADRS

    Public Class BV_CMERKIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_CMERKIDBERView

        ''' <summary>
        ''' Builds a view over a table instance with no parent row or relation; CreateView takes
        ''' this path when its parent row is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BV_CMERKIDBERView.BV_CMERKIDBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors differ only in the type they accept, which lets
        ''' CreateView choose one by a runtime type test; each passes the row and relation to the
        ''' base unchanged.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a row view of this same entity as parent, so a view of this kind can sit under a
        ''' row of its own kind.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_CMERKIDBERView.BV_CMERKIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Returns True for every instance, whatever data the view holds.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' DirectCast throws InvalidCastException unless the inner row is a BV_CMERKIDBERRow or
            ' a subclass of it, so other row types cannot be wrapped here.
            Return New BV_CMERKIDBERView.BV_CMERKIDBERRowView(Me, DirectCast(innerRow, BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow))
        End Function

        ' strongly typed members View
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_CMERKIDBERView.BV_CMERKIDBERRowView)
            End Get
        End Property

#Region " Inner Class BV_CMERKIDBERTable"
        ''' <summary>
        ''' Table for this entity; the public constructor attaches it to a P5ADRS table as parent.
        ''' </summary>
        Public Class BV_CMERKIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_CMERKIDBERView.BV_CMERKIDBERTable

            ''' <summary>
            ''' Protected, so outside code has to supply a parent table; Clone uses this constructor
            ''' to get a derived instance with no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
                MyBase.New(parentTable)
            End Sub        ' New

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim Table As BV_CMERKIDBERTable    ' use implementation class instance !

                ' Creating the derived class keeps the clone's CreateView, NewRow and RowType
                ' overrides, so it yields this file's types rather than the base ones.
                Table = New BV_CMERKIDBERTable             ' use implementation class instance !

                ' Only the expression and extended-property collections are copied here; this
                ' method neither adds rows nor sets a parent.
                Me.Expressions.CopyTo(Table.Expressions)
                Me.ExtendedProperties.CopyTo(Table.ExtendedProperties)

                Return Table

            End Function

            '''*****************************************************************************************
            ''' <summary>Create nested child tables.</summary>
            '''*****************************************************************************************
            Protected Overrides Sub CreateChildTables()

                ' Each child table gets this table as its constructor argument, and the locals are
                ' never read again, so any link to the parent comes from those constructors.
                Dim CMerkIdTable As New PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_CMERKIDBERView.CMERKIDBERTable(Me)
                Dim CMerkDtIdTable As New PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_CMERKIDBERView.CMERKDTIDBERTable(Me)
            End Sub        ' CreateChildTables

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim Result As ModelView

                ' When there is no parent row, parentRelation is ignored.
                If parentRow Is Nothing Then
                    Result = New BV_CMERKIDBERView(Me)   ' new view of a single table
                Else
                    ' Tests run top to bottom and the first match wins; for example, a P5ADRSRow
                    ' parent fails the first test, matches the second and gets a view built from
                    ' that row and parentRelation.
                    If TypeOf (parentRow) Is P5ADRSView.P5ADRSRowView Then
                        Result = New BV_CMERKIDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                    ElseIf TypeOf (parentRow) Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                        Result = New BV_CMERKIDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                    ElseIf TypeOf (parentRow) Is BV_CMERKIDBERView.BV_CMERKIDBERRowView Then
                        Result = New BV_CMERKIDBERView(DirectCast(parentRow, BV_CMERKIDBERView.BV_CMERKIDBERRowView), parentRelation)
                    ElseIf TypeOf (parentRow) Is BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow Then
                        Result = New BV_CMERKIDBERView(DirectCast(parentRow, BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow), parentRelation)
                    Else
                        ' Any other parent type goes to the base class, which then chooses the
                        ' view.
                        Result = MyBase.CreateView(parentRelation, parentRow)
                    End If
                End If

                Return Result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The row is bound to this table when it is constructed, then handed to InitRow,
                ' and InitRow's result is returned unchanged.
                Return MyBase.InitRow(New BV_CMERKIDBERRow(Me))
            End Function

            ' strongly typed members Table
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_CMERKIDBERRow)
                End Get
            End Property


#Region " Inner Class BV_CMERKIDBERRow"
            ''' <summary>
            ''' Row class that this table's NewRow creates; its only addition is the constructor
            ''' that binds it to a BV_CMERKIDBERTable.
            ''' </summary>
            Public Class BV_CMERKIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow

                Public Sub New(ByVal table As BV_CMERKIDBERTable)

                    MyBase.New(table)

                End Sub

            End Class        ' BV_CMERKIDBERRow
#End Region

        End Class        ' BV_CMERKIDBERTable
#End Region

#Region " Inner Class BV_CMERKIDBERRowView"
        ''' <summary>
        ''' Row view that the view's NewRow(innerRow) creates, pairing the containing view with one
        ''' inner table row.
        ''' </summary>
        Public Class BV_CMERKIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_CMERKIDBERView.BV_CMERKIDBERRowView

            Public Sub New(ByVal container As BV_CMERKIDBERView, ByVal innerRow As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)

                MyBase.New(container, innerRow)

            End Sub

        End Class    ' BV_CMERKIDBERRowView
#End Region

    End Class        ' BV_CMERKIDBERView

End Namespace
