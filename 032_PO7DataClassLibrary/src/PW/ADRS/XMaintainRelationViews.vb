Imports System
Imports ObroFen.Data
Imports BaseTypesAI = PO7DataClassLibrary.BaseTypes.PW.ADRS
Imports DataModelViewsAI = PO7DataClassLibrary.PW.ADRS

Namespace PW.ADRS

    ''' <summary>
    ''' Represents the view "AKTIONBERView".
    ''' </summary>
    Public Class AKTIONBERView
        Inherits BaseTypesAI.AKTIONBERView

        ''' <summary>
        ''' Initializes a new instance of the <see cref="AKTIONBERView"/> class as a clone of the given <paramref name="mt"/>.
        ''' </summary>
        ''' <param name="mt">The table to be cloned.</param>
        Public Sub New(mt As AKTIONBERTable)
            ' CreateView uses this overload when the parent row is null, which gives a view with
            ' no parent.
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="AKTIONBERView"/> as a child view
        ''' of a <see cref="P5ADRSView.P5ADRSRowView"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As P5ADRSView.P5ADRSRowView, relation As ModelRelation)
            ' CreateView uses this overload when the parent is a row view of the address view.
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="AKTIONBERView"/> as a child view
        ''' of a <see cref="P5ADRSView.P5ADRSTable+P5ADRSRow"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, relation As ModelRelation)
            ' CreateView uses this overload when the parent is a plain row of the address table.
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="AKTIONBERView"/> as a child view
        ''' of a <see cref="AKTIONBERRowView"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As AKTIONBERRowView, relation As ModelRelation)
            ' CreateView uses this overload when the parent is a row view of this same view.
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="AKTIONBERView"/> as a child view
        ''' of a <see cref="AKTIONBERView.AKTIONBERTable+AKTIONBERRow"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As AKTIONBERView.AKTIONBERTable.AKTIONBERRow, relation As ModelRelation)
            ' CreateView uses this overload when the parent is a plain row of this view's own
            ' table.
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Determines that the GUI can functionally applied to this view.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                ' Always True; no state of the view is checked.
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Creates a "view row" (<see cref="AKTIONBERRowView"/>) for the given <paramref name="innerRow"/>.
        ''' </summary>
        ''' <param name="innerRow">The <see cref="AKTIONBERTable.AKTIONBERRow"/> modelRow.</param>
        ''' <returns>the view row.</returns>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' CType throws InvalidCastException when innerRow is any other row type; Nothing
            ' passes through as Nothing.
            Return New AKTIONBERRowView(Me, CType(innerRow, AKTIONBERTable.AKTIONBERRow))
        End Function

        ''' <summary>
        ''' Gets the type of the <see cref="AKTIONBERRowView"/>.
        ''' </summary>
        ''' <value>The row type.</value>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Keep in step with NewRow(innerRow), which always creates this type.
                Return GetType(AKTIONBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Represents the table in the view "AKTIONBERView".
        ''' </summary>
        Public Class AKTIONBERTable
            Inherits BaseTypesAI.AKTIONBERView.AKTIONBERTable

            ''' <summary>
            ''' Initializes a new instance of the <see cref="AKTIONBERTable"/> class.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Initializes a new instance of <see cref="AKTIONBERTable"/> as a child table
            ''' of a <see cref="P5ADRSView.P5ADRSTable"/>.
            ''' </summary>
            ''' <param name="parentTable">The parent table.</param>
            Public Sub New(parentTable As P5ADRSView.P5ADRSTable)
                ' This is the only public constructor, and its parent is always the address table.
                ' The parameterless one is kept for Clone.
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Clones this modelTable.
            ''' </summary>
            ''' <returns>The cloned modelTable.</returns>
            Public Overrides Function Clone() As ModelTable
                ' The clone is built through the protected constructor, so it has no parent table.
                ' Only expressions and extended properties are carried over; no rows are copied
                ' here.
                Dim aNewTable As ModelTable = New AKTIONBERTable()
                ' Expressions are copied before extended properties, and both go into the clone's
                ' own collections.
                MyBase.Expressions.CopyTo(aNewTable.Expressions)
                ' ExtendedProperties is reached through ModelRowContainer, hence the cast of the
                ' clone, which is declared as ModelTable.
                MyBase.ExtendedProperties.CopyTo(CType(aNewTable, ModelRowContainer).ExtendedProperties)
                Return aNewTable
            End Function

            ''' <summary>
            ''' Creates a view modelTable bound to the given <paramref name="parentRow"/>.
            ''' </summary>
            ''' <param name="parentRelation">The relation that relates this table to the parent table.</param>
            ''' <param name="parentRow">The parent row.</param>
            ''' <returns>The view created.</returns>
            ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, a <i>free-floating</i> view
            ''' is created.</remarks>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' A null parent is handled first and gives a free-floating view over this table.
                ' TypeOf on Nothing is False, so without this branch a null parent would fall
                ' through to the base implementation.
                If (parentRow Is Nothing) Then
                    Return New AKTIONBERView(Me)
                ElseIf (TypeOf (parentRow) Is P5ADRSView.P5ADRSRowView) Then
                    ' The cast picks the constructor overload for a row view of the address view.
                    ' The relation is passed on unchanged.
                    Return New AKTIONBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is P5ADRSView.P5ADRSTable.P5ADRSRow) Then
                    ' A plain row of the address table takes its own overload; rows and row views
                    ' of the parent are both accepted.
                    Return New AKTIONBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                ElseIf (TypeOf (parentRow) Is AKTIONBERView.AKTIONBERRowView) Then
                    ' A row view of this same view as parent gives a view nested under its own
                    ' type.
                    Return New AKTIONBERView(CType(parentRow, AKTIONBERView.AKTIONBERRowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is AKTIONBERView.AKTIONBERTable.AKTIONBERRow) Then
                    ' A plain row of this table as parent, in the same way as the row-view case
                    ' above.
                    Return New AKTIONBERView(CType(parentRow, AKTIONBERView.AKTIONBERTable.AKTIONBERRow), parentRelation)
                Else
                    ' Any other parent type is left to the base implementation, with the same
                    ' relation and row.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates a new modelRow within this modelTable.
            ''' </summary>
            ''' <returns>An empty <see cref="AKTIONBERRow"/> modelRow.</returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The row is built with Me as its table and goes through InitRow before the caller
                ' gets it.
                Return InitRow(New AKTIONBERRow(Me))
            End Function

            ''' <summary>
            ''' Gets the type of the <see cref="AKTIONBERRow"/>.
            ''' </summary>
            ''' <value>The row type.</value>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Matches the type NewRow always creates.
                    Return GetType(AKTIONBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Represents a modelRow in the table <see cref="AKTIONBERTable"/>.
            ''' </summary>
            Public Class AKTIONBERRow
                Inherits BaseTypesAI.AKTIONBERView.AKTIONBERTable.AKTIONBERRow

                ''' <summary>
                ''' Initializes a new instance of the <see cref="AKTIONBERRow"/> class as a member of the given <paramref name="table"/>.
                ''' </summary>
                ''' <param name="table">The table.</param>
                Public Sub New(table As AKTIONBERView.AKTIONBERTable)
                    ' NewRow always passes Me, so a row made there belongs to the table that made
                    ' it.
                    MyBase.New(table)
                End Sub

            End Class 'AKTIONBERRow

        End Class 'AKTIONBERTable

        ''' <summary>
        ''' Represents a view row of <see cref="AKTIONBERView"/>.
        ''' </summary>
        Public Class AKTIONBERRowView
            Inherits BaseTypesAI.AKTIONBERView.AKTIONBERRowView

            ''' <summary>
            ''' Initializes a new instance of the <see cref="AKTIONBERRowView"/> class.
            ''' </summary>
            ''' <param name="container">The view container.</param>
            ''' <param name="innerRow">The inner row.</param>
            Public Sub New(container As AKTIONBERView, innerRow As AKTIONBERView.AKTIONBERTable.AKTIONBERRow)
                ' NewRow(innerRow) of the view is what pairs the view with its inner row here.
                MyBase.New(container, innerRow)
            End Sub

        End Class 'AKTIONBERRowView

    End Class 'AKTIONBERView

    ''' <summary>
    ''' Represents the view "ANMNRIDBERView".
    ''' </summary>
    Public Class ANMNRIDBERView
        Inherits BaseTypesAI.ANMNRIDBERView

        ''' <summary>
        ''' Initializes a new instance of the <see cref="ANMNRIDBERView"/> class as a clone of the given <paramref name="mt"/>.
        ''' </summary>
        ''' <param name="mt">The table to be cloned.</param>
        Public Sub New(mt As ANMNRIDBERTable)
            ' Used by CreateView for a null parent row.
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="ANMNRIDBERView"/> as a child view
        ''' of a <see cref="P5ADRSView.P5ADRSRowView"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As P5ADRSView.P5ADRSRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="ANMNRIDBERView"/> as a child view
        ''' of a <see cref="P5ADRSView.P5ADRSTable+P5ADRSRow"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="ANMNRIDBERView"/> as a child view
        ''' of a <see cref="ANMNRIDBERRowView"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As ANMNRIDBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="ANMNRIDBERView"/> as a child view
        ''' of a <see cref="ANMNRIDBERView.ANMNRIDBERTable+ANMNRIDBERRow"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Determines that the GUI can functionally applied to this view.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                ' Always True, whatever the state of the view.
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Creates a "view row" (<see cref="ANMNRIDBERRowView"/>) for the given <paramref name="innerRow"/>.
        ''' </summary>
        ''' <param name="innerRow">The <see cref="ANMNRIDBERTable.ANMNRIDBERRow"/> modelRow.</param>
        ''' <returns>the view row.</returns>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' CType throws InvalidCastException for any other row type; Nothing passes through.
            Return New ANMNRIDBERRowView(Me, CType(innerRow, ANMNRIDBERTable.ANMNRIDBERRow))
        End Function

        ''' <summary>
        ''' Gets the type of the <see cref="ANMNRIDBERRowView"/>.
        ''' </summary>
        ''' <value>The row type.</value>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Keep in step with NewRow(innerRow), which always creates this type.
                Return GetType(ANMNRIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Represents the table in the view "ANMNRIDBERView".
        ''' </summary>
        Public Class ANMNRIDBERTable
            Inherits BaseTypesAI.ANMNRIDBERView.ANMNRIDBERTable

            ''' <summary>
            ''' Initializes a new instance of the <see cref="ANMNRIDBERTable"/> class.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Initializes a new instance of <see cref="ANMNRIDBERTable"/> as a child table
            ''' of a <see cref="P5ADRSView.P5ADRSTable"/>.
            ''' </summary>
            ''' <param name="parentTable">The parent table.</param>
            Public Sub New(parentTable As P5ADRSView.P5ADRSTable)
                ' This is the only public constructor, and its parent is always the address table.
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Clones this modelTable.
            ''' </summary>
            ''' <returns>The cloned modelTable.</returns>
            Public Overrides Function Clone() As ModelTable
                ' The clone comes from the protected constructor, so it has no parent table. Only
                ' expressions and extended properties follow; rows are not copied here.
                Dim aNewTable As ModelTable = New ANMNRIDBERTable()
                MyBase.Expressions.CopyTo(aNewTable.Expressions)
                ' ExtendedProperties is reached through ModelRowContainer, hence the cast of the
                ' clone.
                MyBase.ExtendedProperties.CopyTo(CType(aNewTable, ModelRowContainer).ExtendedProperties)
                Return aNewTable
            End Function

            ''' <summary>
            ''' Creates a view modelTable bound to the given <paramref name="parentRow"/>.
            ''' </summary>
            ''' <param name="parentRelation">The relation that relates this table to the parent table.</param>
            ''' <param name="parentRow">The parent row.</param>
            ''' <returns>The view created.</returns>
            ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, a <i>free-floating</i> view
            ''' is created.</remarks>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' A null parent gives a free-floating view. TypeOf on Nothing is False, so without
                ' this branch null would reach the base implementation.
                If (parentRow Is Nothing) Then
                    Return New ANMNRIDBERView(Me)
                ElseIf (TypeOf (parentRow) Is P5ADRSView.P5ADRSRowView) Then
                    ' Each cast below selects the constructor overload for that parent type; the
                    ' relation is passed on unchanged.
                    Return New ANMNRIDBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is P5ADRSView.P5ADRSTable.P5ADRSRow) Then
                    Return New ANMNRIDBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                ElseIf (TypeOf (parentRow) Is ANMNRIDBERView.ANMNRIDBERRowView) Then
                    Return New ANMNRIDBERView(CType(parentRow, ANMNRIDBERView.ANMNRIDBERRowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow) Then
                    Return New ANMNRIDBERView(CType(parentRow, ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow), parentRelation)
                Else
                    ' Parent types not listed above are left to the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates a new modelRow within this modelTable.
            ''' </summary>
            ''' <returns>An empty <see cref="ANMNRIDBERRow"/> modelRow.</returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The row gets Me as its table and goes through InitRow before it is returned.
                Return InitRow(New ANMNRIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Gets the type of the <see cref="ANMNRIDBERRow"/>.
            ''' </summary>
            ''' <value>The row type.</value>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Matches the type NewRow always creates.
                    Return GetType(ANMNRIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Represents a modelRow in the table <see cref="ANMNRIDBERTable"/>.
            ''' </summary>
            Public Class ANMNRIDBERRow
                Inherits BaseTypesAI.ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow

                ''' <summary>
                ''' Initializes a new instance of the <see cref="ANMNRIDBERRow"/> class as a member of the given <paramref name="table"/>.
                ''' </summary>
                ''' <param name="table">The table.</param>
                Public Sub New(table As ANMNRIDBERView.ANMNRIDBERTable)
                    MyBase.New(table)
                End Sub

            End Class 'ANMNRIDBERRow

        End Class 'ANMNRIDBERTable

        ''' <summary>
        ''' Represents a view row of <see cref="ANMNRIDBERView"/>.
        ''' </summary>
        Public Class ANMNRIDBERRowView
            Inherits BaseTypesAI.ANMNRIDBERView.ANMNRIDBERRowView

            ''' <summary>
            ''' Initializes a new instance of the <see cref="ANMNRIDBERRowView"/> class.
            ''' </summary>
            ''' <param name="container">The view container.</param>
            ''' <param name="innerRow">The inner row.</param>
            Public Sub New(container As ANMNRIDBERView, innerRow As ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class 'ANMNRIDBERRowView

    End Class 'ANMNRIDBERView

    ''' <summary>
    ''' Represents the view "ARTKENNZANZIDBERView".
    ''' </summary>
    Public Class ARTKENNZANZIDBERView
        Inherits BaseTypesAI.ARTKENNZANZIDBERView

        ''' <summary>
        ''' Initializes a new instance of the <see cref="ARTKENNZANZIDBERView"/> class as a clone of the given <paramref name="mt"/>.
        ''' </summary>
        ''' <param name="mt">The table to be cloned.</param>
        Public Sub New(mt As ARTKENNZANZIDBERTable)
            ' Used by CreateView for a null parent row.
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="ARTKENNZANZIDBERView"/> as a child view
        ''' of a <see cref="P5ADRSView.P5ADRSRowView"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As P5ADRSView.P5ADRSRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="ARTKENNZANZIDBERView"/> as a child view
        ''' of a <see cref="P5ADRSView.P5ADRSTable+P5ADRSRow"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="ARTKENNZANZIDBERView"/> as a child view
        ''' of a <see cref="ARTKENNZANZIDBERRowView"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As ARTKENNZANZIDBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="ARTKENNZANZIDBERView"/> as a child view
        ''' of a <see cref="ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable+ARTKENNZANZIDBERRow"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Determines that the GUI can functionally applied to this view.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                ' Always True.
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Creates a "view row" (<see cref="ARTKENNZANZIDBERRowView"/>) for the given <paramref name="innerRow"/>.
        ''' </summary>
        ''' <param name="innerRow">The <see cref="ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow"/> modelRow.</param>
        ''' <returns>the view row.</returns>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' CType throws InvalidCastException for a row of another type; Nothing passes through.
            Return New ARTKENNZANZIDBERRowView(Me, CType(innerRow, ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow))
        End Function

        ''' <summary>
        ''' Gets the type of the <see cref="ARTKENNZANZIDBERRowView"/>.
        ''' </summary>
        ''' <value>The row type.</value>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Keep in step with NewRow(innerRow), which always creates this type.
                Return GetType(ARTKENNZANZIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Represents the table in the view "ARTKENNZANZIDBERView".
        ''' </summary>
        Public Class ARTKENNZANZIDBERTable
            Inherits BaseTypesAI.ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable

            ''' <summary>
            ''' Initializes a new instance of the <see cref="ARTKENNZANZIDBERTable"/> class.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Initializes a new instance of <see cref="ARTKENNZANZIDBERTable"/> as a child table
            ''' of a <see cref="P5ADRSView.P5ADRSTable"/>.
            ''' </summary>
            ''' <param name="parentTable">The parent table.</param>
            Public Sub New(parentTable As P5ADRSView.P5ADRSTable)
                ' This is the only public constructor; its parent is always the address table.
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Clones this modelTable.
            ''' </summary>
            ''' <returns>The cloned modelTable.</returns>
            Public Overrides Function Clone() As ModelTable
                ' The clone has no parent table, since it is made through the protected
                ' constructor. Only expressions and extended properties are copied; no rows are
                ' copied here.
                Dim aNewTable As ModelTable = New ARTKENNZANZIDBERTable()
                MyBase.Expressions.CopyTo(aNewTable.Expressions)
                ' The cast is needed because ExtendedProperties is reached through
                ' ModelRowContainer.
                MyBase.ExtendedProperties.CopyTo(CType(aNewTable, ModelRowContainer).ExtendedProperties)
                Return aNewTable
            End Function

            ''' <summary>
            ''' Creates a view modelTable bound to the given <paramref name="parentRow"/>.
            ''' </summary>
            ''' <param name="parentRelation">The relation that relates this table to the parent table.</param>
            ''' <param name="parentRow">The parent row.</param>
            ''' <returns>The view created.</returns>
            ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, a <i>free-floating</i> view
            ''' is created.</remarks>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' Null is checked first; TypeOf on Nothing is False, so a null parent would
                ' otherwise fall to the base implementation instead of giving a free-floating
                ' view.
                If (parentRow Is Nothing) Then
                    Return New ARTKENNZANZIDBERView(Me)
                ElseIf (TypeOf (parentRow) Is P5ADRSView.P5ADRSRowView) Then
                    ' Each cast below selects the matching constructor overload, and the relation
                    ' is passed on as given.
                    Return New ARTKENNZANZIDBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is P5ADRSView.P5ADRSTable.P5ADRSRow) Then
                    Return New ARTKENNZANZIDBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                ElseIf (TypeOf (parentRow) Is ARTKENNZANZIDBERView.ARTKENNZANZIDBERRowView) Then
                    Return New ARTKENNZANZIDBERView(CType(parentRow, ARTKENNZANZIDBERView.ARTKENNZANZIDBERRowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow) Then
                    Return New ARTKENNZANZIDBERView(CType(parentRow, ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow), parentRelation)
                Else
                    ' Any other parent type goes to the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates a new modelRow within this modelTable.
            ''' </summary>
            ''' <returns>An empty <see cref="ARTKENNZANZIDBERRow"/> modelRow.</returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The new row is owned by Me and passes through InitRow before it is returned.
                Return InitRow(New ARTKENNZANZIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Gets the type of the <see cref="ARTKENNZANZIDBERRow"/>.
            ''' </summary>
            ''' <value>The row type.</value>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ARTKENNZANZIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Represents a modelRow in the table <see cref="ARTKENNZANZIDBERTable"/>.
            ''' </summary>
            Public Class ARTKENNZANZIDBERRow
                Inherits BaseTypesAI.ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow

                ''' <summary>
                ''' Initializes a new instance of the <see cref="ARTKENNZANZIDBERRow"/> class as a member of the given <paramref name="table"/>.
                ''' </summary>
                ''' <param name="table">The table.</param>
                Public Sub New(table As ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable)
                    MyBase.New(table)
                End Sub

            End Class 'ARTKENNZANZIDBERRow

        End Class 'ARTKENNZANZIDBERTable

        ''' <summary>
        ''' Represents a view row of <see cref="ARTKENNZANZIDBERView"/>.
        ''' </summary>
        Public Class ARTKENNZANZIDBERRowView
            Inherits BaseTypesAI.ARTKENNZANZIDBERView.ARTKENNZANZIDBERRowView

            ''' <summary>
            ''' Initializes a new instance of the <see cref="ARTKENNZANZIDBERRowView"/> class.
            ''' </summary>
            ''' <param name="container">The view container.</param>
            ''' <param name="innerRow">The inner row.</param>
            Public Sub New(container As ARTKENNZANZIDBERView, innerRow As ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class 'ARTKENNZANZIDBERRowView

    End Class 'ARTKENNZANZIDBERView

    ''' <summary>
    ''' Represents the view "BMERKIDBERView".
    ''' </summary>
    Public Class BMERKIDBERView
        Inherits BaseTypesAI.BMERKIDBERView

        ''' <summary>
        ''' Initializes a new instance of the <see cref="BMERKIDBERView"/> class as a clone of the given <paramref name="mt"/>.
        ''' </summary>
        ''' <param name="mt">The table to be cloned.</param>
        Public Sub New(mt As BMERKIDBERTable)
            ' Used by CreateView for a null parent row.
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="BMERKIDBERView"/> as a child view
        ''' of a <see cref="P5ADRSView.P5ADRSRowView"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As P5ADRSView.P5ADRSRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="BMERKIDBERView"/> as a child view
        ''' of a <see cref="P5ADRSView.P5ADRSTable+P5ADRSRow"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="BMERKIDBERView"/> as a child view
        ''' of a <see cref="BMERKIDBERRowView"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As BMERKIDBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="BMERKIDBERView"/> as a child view
        ''' of a <see cref="BMERKIDBERView.BMERKIDBERTable+BMERKIDBERRow"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Determines that the GUI can functionally applied to this view.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                ' Always True.
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Creates a "view row" (<see cref="BMERKIDBERRowView"/>) for the given <paramref name="innerRow"/>.
        ''' </summary>
        ''' <param name="innerRow">The <see cref="BMERKIDBERTable.BMERKIDBERRow"/> modelRow.</param>
        ''' <returns>the view row.</returns>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' CType throws InvalidCastException for a row of another type; Nothing passes through.
            Return New BMERKIDBERRowView(Me, CType(innerRow, BMERKIDBERTable.BMERKIDBERRow))
        End Function

        ''' <summary>
        ''' Gets the type of the <see cref="BMERKIDBERRowView"/>.
        ''' </summary>
        ''' <value>The row type.</value>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Keep in step with NewRow(innerRow), which always creates this type.
                Return GetType(BMERKIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Represents the table in the view "BMERKIDBERView".
        ''' </summary>
        Public Class BMERKIDBERTable
            Inherits BaseTypesAI.BMERKIDBERView.BMERKIDBERTable

            ''' <summary>
            ''' Initializes a new instance of the <see cref="BMERKIDBERTable"/> class.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Initializes a new instance of <see cref="BMERKIDBERTable"/> as a child table
            ''' of a <see cref="P5ADRSView.P5ADRSTable"/>.
            ''' </summary>
            ''' <param name="parentTable">The parent table.</param>
            Public Sub New(parentTable As P5ADRSView.P5ADRSTable)
                ' This is the only public constructor; its parent is always the address table.
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Clones this modelTable.
            ''' </summary>
            ''' <returns>The cloned modelTable.</returns>
            Public Overrides Function Clone() As ModelTable
                ' The clone comes from the protected constructor, so it has no parent table and no
                ' rows copied here. Only expressions and extended properties follow.
                Dim aNewTable As ModelTable = New BMERKIDBERTable()
                MyBase.Expressions.CopyTo(aNewTable.Expressions)
                ' The cast is needed because ExtendedProperties is reached through
                ' ModelRowContainer.
                MyBase.ExtendedProperties.CopyTo(CType(aNewTable, ModelRowContainer).ExtendedProperties)
                Return aNewTable
            End Function

            ''' <summary>
            ''' Creates a view modelTable bound to the given <paramref name="parentRow"/>.
            ''' </summary>
            ''' <param name="parentRelation">The relation that relates this table to the parent table.</param>
            ''' <param name="parentRow">The parent row.</param>
            ''' <returns>The view created.</returns>
            ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, a <i>free-floating</i> view
            ''' is created.</remarks>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' Null is tested first because TypeOf on Nothing is False; a null parent would
                ' otherwise reach the base implementation.
                If (parentRow Is Nothing) Then
                    Return New BMERKIDBERView(Me)
                ElseIf (TypeOf (parentRow) Is P5ADRSView.P5ADRSRowView) Then
                    ' Each cast below selects the matching constructor overload, and the relation
                    ' is passed on as given.
                    Return New BMERKIDBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is P5ADRSView.P5ADRSTable.P5ADRSRow) Then
                    Return New BMERKIDBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                ElseIf (TypeOf (parentRow) Is BMERKIDBERView.BMERKIDBERRowView) Then
                    Return New BMERKIDBERView(CType(parentRow, BMERKIDBERView.BMERKIDBERRowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow) Then
                    Return New BMERKIDBERView(CType(parentRow, BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow), parentRelation)
                Else
                    ' Unlisted parent types are handled by the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates a new modelRow within this modelTable.
            ''' </summary>
            ''' <returns>An empty <see cref="BMERKIDBERRow"/> modelRow.</returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The new row is owned by Me and goes through InitRow before it is returned.
                Return InitRow(New BMERKIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Gets the type of the <see cref="BMERKIDBERRow"/>.
            ''' </summary>
            ''' <value>The row type.</value>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BMERKIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Represents a modelRow in the table <see cref="BMERKIDBERTable"/>.
            ''' </summary>
            Public Class BMERKIDBERRow
                Inherits BaseTypesAI.BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow

                ''' <summary>
                ''' Initializes a new instance of the <see cref="BMERKIDBERRow"/> class as a member of the given <paramref name="table"/>.
                ''' </summary>
                ''' <param name="table">The table.</param>
                Public Sub New(table As BMERKIDBERView.BMERKIDBERTable)
                    MyBase.New(table)
                End Sub

            End Class 'BMERKIDBERRow

        End Class 'BMERKIDBERTable

        ''' <summary>
        ''' Represents a view row of <see cref="BMERKIDBERView"/>.
        ''' </summary>
        Public Class BMERKIDBERRowView
            Inherits BaseTypesAI.BMERKIDBERView.BMERKIDBERRowView

            ''' <summary>
            ''' Initializes a new instance of the <see cref="BMERKIDBERRowView"/> class.
            ''' </summary>
            ''' <param name="container">The view container.</param>
            ''' <param name="innerRow">The inner row.</param>
            Public Sub New(container As BMERKIDBERView, innerRow As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class 'BMERKIDBERRowView

    End Class 'BMERKIDBERView

    ''' <summary>
    ''' Represents the view "BV_ANSPGRLFDNRBERView".
    ''' </summary>
    Public Class BV_ANSPGRLFDNRBERView
        Inherits BaseTypesAI.BV_ANSPGRLFDNRBERView

        ''' <summary>
        ''' Initializes a new instance of the <see cref="BV_ANSPGRLFDNRBERView"/> class as a clone of the given <paramref name="mt"/>.
        ''' </summary>
        ''' <param name="mt">The table to be cloned.</param>
        Public Sub New(mt As BV_ANSPGRLFDNRBERTable)
            ' Used by CreateView for a null parent row.
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="BV_ANSPGRLFDNRBERView"/> as a child view
        ''' of a <see cref="P5ADRSView.P5ADRSRowView"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As P5ADRSView.P5ADRSRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="BV_ANSPGRLFDNRBERView"/> as a child view
        ''' of a <see cref="P5ADRSView.P5ADRSTable+P5ADRSRow"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="BV_ANSPGRLFDNRBERView"/> as a child view
        ''' of a <see cref="BV_ANSPGRLFDNRBERRowView"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As BV_ANSPGRLFDNRBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of <see cref="BV_ANSPGRLFDNRBERView"/> as a child view
        ''' of a <see cref="BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable+BV_ANSPGRLFDNRBERRow"/> via the given <paramref name="relation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation that relates the row with this view.</param>
        ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, this view is <i>free-floating</i>,
        ''' meaning has no parent view. Otherwise, this view shows only those modelRows which relate to the
        ''' given parent row.</remarks>
        Public Sub New(parentRow As BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Determines that the GUI can functionally applied to this view.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                ' Always True.
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Creates a "view row" (<see cref="BV_ANSPGRLFDNRBERRowView"/>) for the given <paramref name="innerRow"/>.
        ''' </summary>
        ''' <param name="innerRow">The <see cref="BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow"/> modelRow.</param>
        ''' <returns>the view row.</returns>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' CType throws InvalidCastException for a row of another type; Nothing passes through.
            Return New BV_ANSPGRLFDNRBERRowView(Me, CType(innerRow, BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow))
        End Function

        ''' <summary>
        ''' Gets the type of the <see cref="BV_ANSPGRLFDNRBERRowView"/>.
        ''' </summary>
        ''' <value>The row type.</value>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Keep in step with NewRow(innerRow), which always creates this type.
                Return GetType(BV_ANSPGRLFDNRBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Represents the table in the view "BV_ANSPGRLFDNRBERView".
        ''' </summary>
        Public Class BV_ANSPGRLFDNRBERTable
            Inherits BaseTypesAI.BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable

            ''' <summary>
            ''' Initializes a new instance of the <see cref="BV_ANSPGRLFDNRBERTable"/> class.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Initializes a new instance of <see cref="BV_ANSPGRLFDNRBERTable"/> as a child table
            ''' of a <see cref="P5ADRSView.P5ADRSTable"/>.
            ''' </summary>
            ''' <param name="parentTable">The parent table.</param>
            Public Sub New(parentTable As P5ADRSView.P5ADRSTable)
                ' This is the only public constructor; its parent is always the address table. Its
                ' own sub-tables come from CreateChildTables.
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Clones this modelTable.
            ''' </summary>
            ''' <returns>The cloned modelTable.</returns>
            Public Overrides Function Clone() As ModelTable
                ' The clone is made through the protected constructor, so it has no parent table.
                ' Only expressions and extended properties are copied; no rows are copied here.
                Dim aNewTable As ModelTable = New BV_ANSPGRLFDNRBERTable()
                MyBase.Expressions.CopyTo(aNewTable.Expressions)
                ' The cast is needed because ExtendedProperties is reached through
                ' ModelRowContainer.
                MyBase.ExtendedProperties.CopyTo(CType(aNewTable, ModelRowContainer).ExtendedProperties)
                Return aNewTable
            End Function

            ''' <summary>
            ''' Builds the five sub-tables of the contact-group table, always in this order. Each
            ''' one gets Me as its parent table.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim aChildTable As ModelTable

                ' All five constructors take this table as their parent, so each new table is
                ' bound to this contact-group table, not to the address table above it.
                aChildTable = New BaseTypesAI.BV_ANSPGRLFDNRBERView.ANSPGRLFDNRBERTable(Me)
                aChildTable = New BaseTypesAI.BV_ANSPGRLFDNRBERView.ANSPGRMITGLBERTable(Me)
                aChildTable = New BaseTypesAI.BV_ANSPGRLFDNRBERView.ANSPGRKRZNAMEBERTable(Me)
                aChildTable = New BaseTypesAI.BV_ANSPGRLFDNRBERView.ANSPGRP02SRCBERTable(Me)
                aChildTable = New BaseTypesAI.BV_ANSPGRLFDNRBERView.ANSPGRANSAUFBBERTable(Me)
            End Sub 'CreateChildTables

            ''' <summary>
            ''' Creates a view modelTable bound to the given <paramref name="parentRow"/>.
            ''' </summary>
            ''' <param name="parentRelation">The relation that relates this table to the parent table.</param>
            ''' <param name="parentRow">The parent row.</param>
            ''' <returns>The view created.</returns>
            ''' <remarks>If <paramref name="parentRow"/> is <c>null</c>, a <i>free-floating</i> view
            ''' is created.</remarks>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' Null is tested first because TypeOf on Nothing is False; a null parent would
                ' otherwise reach the base implementation instead of giving a free-floating view.
                If (parentRow Is Nothing) Then
                    Return New BV_ANSPGRLFDNRBERView(Me)
                ElseIf (TypeOf (parentRow) Is P5ADRSView.P5ADRSRowView) Then
                    ' Each cast below selects the matching constructor overload, and the relation
                    ' is passed on as given.
                    Return New BV_ANSPGRLFDNRBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is P5ADRSView.P5ADRSTable.P5ADRSRow) Then
                    Return New BV_ANSPGRLFDNRBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
                ElseIf (TypeOf (parentRow) Is BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERRowView) Then
                    Return New BV_ANSPGRLFDNRBERView(CType(parentRow, BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERRowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow) Then
                    Return New BV_ANSPGRLFDNRBERView(CType(parentRow, BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow), parentRelation)
                Else
                    ' Unlisted parent types are left to the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates a new modelRow within this modelTable.
            ''' </summary>
            ''' <returns>An empty <see cref="BV_ANSPGRLFDNRBERRow"/> modelRow.</returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The new row is owned by Me and goes through InitRow before it is returned.
                Return InitRow(New BV_ANSPGRLFDNRBERRow(Me))
            End Function

            ''' <summary>
            ''' Gets the type of the <see cref="BV_ANSPGRLFDNRBERRow"/>.
            ''' </summary>
            ''' <value>The row type.</value>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_ANSPGRLFDNRBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Represents a modelRow in the table <see cref="BV_ANSPGRLFDNRBERTable"/>.
            ''' </summary>
            Public Class BV_ANSPGRLFDNRBERRow
                Inherits BaseTypesAI.BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow

                ''' <summary>
                ''' Initializes a new instance of the <see cref="BV_ANSPGRLFDNRBERRow"/> class as a member of the given <paramref name="table"/>.
                ''' </summary>
                ''' <param name="table">The table.</param>
                Public Sub New(table As BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable)
                    MyBase.New(table)
                End Sub

            End Class 'BV_ANSPGRLFDNRBERRow

        End Class 'BV_ANSPGRLFDNRBERTable

        ''' <summary>
        ''' Represents a view row of <see cref="BV_ANSPGRLFDNRBERView"/>.
        ''' </summary>
        Public Class BV_ANSPGRLFDNRBERRowView
            Inherits BaseTypesAI.BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERRowView

            ''' <summary>
            ''' Initializes a new instance of the <see cref="BV_ANSPGRLFDNRBERRowView"/> class.
            ''' </summary>
            ''' <param name="container">The view container.</param>
            ''' <param name="innerRow">The inner row.</param>
            Public Sub New(container As BV_ANSPGRLFDNRBERView, innerRow As BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class 'BV_ANSPGRLFDNRBERRowView

    End Class 'BV_ANSPGRLFDNRBERView

End Namespace
