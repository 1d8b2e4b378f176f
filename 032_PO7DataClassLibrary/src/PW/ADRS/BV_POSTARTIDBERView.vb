' Gives an entity under P5ADRS its concrete view, table, row and row-view classes, each derived
' from the BaseTypes class of the same name with no extra state. The table creates two nested
' child tables, produces rows of its own row class and uses the runtime type of a given parent row
' to pick a view constructor. Through its NewRow override the view presents each inner table row
' as a BV_POSTARTIDBERRowView. A parent may be a row or row view of P5ADRS or of this entity.
Imports ObroFen.Data

Namespace PW.ADRS

    Public Class BV_POSTARTIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_POSTARTIDBERView

        ''' <summary>
        ''' View over the table with no parent; CreateView reaches it when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BV_POSTARTIDBERView.BV_POSTARTIDBERTable)

            MyBase.New(mt)

        End Sub

        ''' <summary>
        ''' The parent overloads differ only in the type of the row they take, so CreateView can
        ''' select one after a type test; each passes row and relation straight to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        ''' <summary>
        ''' A row view of this entity can be the parent, so this view can nest below a row of its
        ''' own kind.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_POSTARTIDBERView.BV_POSTARTIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        Public Sub New(ByVal parentRow As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)

            MyBase.New(parentRow, relation)

        End Sub

        ''' <summary>
        ''' Constant True, no matter what the view contains.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Unless the inner row is a BV_POSTARTIDBERRow or a subclass of it, DirectCast throws
            ' InvalidCastException and no row view is made.
            Return New BV_POSTARTIDBERView.BV_POSTARTIDBERRowView(Me, DirectCast(innerRow, BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow))
        End Function

        ' strongly typed members View
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_POSTARTIDBERView.BV_POSTARTIDBERRowView)
            End Get
        End Property

#Region " Inner Class BV_POSTARTIDBERTable"
        ''' <summary>
        ''' Table for this entity; the public constructor places it under the P5ADRS table.
        ''' </summary>
        Public Class BV_POSTARTIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_POSTARTIDBERView.BV_POSTARTIDBERTable

            ''' <summary>
            ''' Empty body, but the base parameterless constructor still runs implicitly; Clone
            ''' needs this parentless path.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)

                MyBase.New(parentTable)

            End Sub        ' New

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim Table As BV_POSTARTIDBERTable    ' use implementation class instance !

                ' Using the derived class keeps the clone's overrides, so its views and rows are
                ' this file's types.
                Table = New BV_POSTARTIDBERTable             ' use implementation class instance !

                ' Only expressions and extended properties are carried over by this method; the
                ' clone has no parent and no rows from here.
                Me.Expressions.CopyTo(Table.Expressions)
                Me.ExtendedProperties.CopyTo(Table.ExtendedProperties)

                Return Table

            End Function

            '''*****************************************************************************************
            ''' <summary>Create nested child tables.</summary>
            '''*****************************************************************************************
            Protected Overrides Sub CreateChildTables()

                ' Both child tables are built with this table as argument and their locals are
                ' never read, so any effect comes from the constructors alone.
                Dim PostArtTable As New PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_POSTARTIDBERView.POSTARTIDBERTable(Me)

                Dim AnsVorTable As New PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_POSTARTIDBERView.ANSVORBERTable(Me)

            End Sub        ' CreateChildTables

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Dim Result As ModelView

                ' parentRelation is not used on this branch.
                If parentRow Is Nothing Then
                    Result = New BV_POSTARTIDBERView(Me)   ' new view of a single table
                Else
                    ' The first type that matches decides the result; for example, a P5ADRSRowView
                    ' parent matches the first test and gets a view nested under that row view
                    ' through parentRelation.
                    If TypeOf (parentRow) Is P5ADRSView.P5ADRSRowView Then
                        Result = New BV_POSTARTIDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                    ElseIf TypeOf (parentRow) Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                        Result = New BV_POSTARTIDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                    ElseIf TypeOf (parentRow) Is BV_POSTARTIDBERView.BV_POSTARTIDBERRowView Then
                        Result = New BV_POSTARTIDBERView(DirectCast(parentRow, BV_POSTARTIDBERView.BV_POSTARTIDBERRowView), parentRelation)
                    ElseIf TypeOf (parentRow) Is BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow Then
                        Result = New BV_POSTARTIDBERView(DirectCast(parentRow, BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow), parentRelation)
                    Else
                        ' Parent types outside the four handled here are left to the base class.
                        Result = MyBase.CreateView(parentRelation, parentRow)
                    End If
                End If

                Return Result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' A row bound to this table is created, passed through InitRow, and InitRow's
                ' result is returned.
                Return MyBase.InitRow(New BV_POSTARTIDBERRow(Me))
            End Function

            ' strongly typed members Table
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_POSTARTIDBERRow)
                End Get
            End Property


#Region " Inner Class BV_POSTARTIDBERRow"
            ''' <summary>
            ''' Row type that NewRow creates; it adds only a constructor that binds it to a
            ''' BV_POSTARTIDBERTable.
            ''' </summary>
            Public Class BV_POSTARTIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow

                Public Sub New(ByVal table As BV_POSTARTIDBERTable)

                    MyBase.New(table)

                End Sub

            End Class        ' BV_POSTARTIDBERRow
#End Region

        End Class        ' BV_POSTARTIDBERTable
#End Region

#Region " Inner Class BV_POSTARTIDBERRowView"
        ''' <summary>
        ''' Row view that the view builds for each inner row, tying that row to its containing view.
        ''' </summary>
        Public Class BV_POSTARTIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.BV_POSTARTIDBERView.BV_POSTARTIDBERRowView

            Public Sub New(ByVal container As BV_POSTARTIDBERView, ByVal innerRow As BV_POSTARTIDBERView.BV_POSTARTIDBERTable.BV_POSTARTIDBERRow)

                MyBase.New(container, innerRow)

            End Sub

        End Class    ' BV_POSTARTIDBERRowView
#End Region

    End Class        ' BV_POSTARTIDBERView


End Namespace
