Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports ObroFen.Data

Namespace P6.VGAR


    ''' <summary>
    ''' Typed view that reports itself GUI-compatible. Its nested table, row and row view classes
    ''' each derive from the base class of the same name and add only typed construction.
    ''' </summary>
    Public Class SACHSTABERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.SACHSTABERView

        '_____________________________________________________________________________

        Public Sub New(ByVal mt As SACHSTABERView.SACHSTABERTable)
            ' Upcasts the derived table so the base constructor that takes a table is chosen. The
            ' resulting view covers the whole table, with no parent row.
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.VGAR.SACHSTABERView.SACHSTABERTable))
        End Sub

        ''' <summary>
        ''' Each of the four parent-row constructors matches one branch of CreateView and upcasts
        ''' its argument to the corresponding base type.
        ''' </summary>
        Public Sub New(ByVal parentRow As VGARView.VGARRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As VGARView.VGARTable.VGARRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARTable.VGARRow), relation)
        End Sub

        Public Sub New(ByVal parentRow As SACHSTABERView.SACHSTABERRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.SACHSTABERView.SACHSTABERRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As SACHSTABERView.SACHSTABERTable.SACHSTABERRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.SACHSTABERView.SACHSTABERTable.SACHSTABERRow), relation)
        End Sub

        '_____________________________________________________________________________

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                ' Returns True unconditionally, so every instance is offered for GUI column
                ' binding.
                Return True
            End Get
        End Property

        '_____________________________________________________________________________

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' Builds the row view for one inner row. The CType throws InvalidCastException for any
            ' row that is not a SACHSTABERRow or a subclass of it, and Nothing stays Nothing.
            Return New SACHSTABERView.SACHSTABERRowView(Me, CType(innerRow, SACHSTABERView.SACHSTABERTable.SACHSTABERRow))
        End Function

        ''' <summary>
        ''' Same type that NewRow(innerRow) returns, so callers that inspect RowType see what the
        ''' view actually produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(SACHSTABERView.SACHSTABERRowView)
            End Get
        End Property

        '_____________________________________________________________________________

        '''<exclude/>
        Public Class SACHSTABERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.SACHSTABERView.SACHSTABERTable

            ''' <summary>
            ''' Protected so Clone can create an empty derived instance.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Child-table constructor. The VGAR parent table is upcast to its base type for the
            ''' base constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As VGARView.VGARTable)
                MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARTable))
            End Sub

            Public Overrides Function Clone() As ModelTable
                ' Passing a new derived instance to InitClone means the clone is created as a
                ' SACHSTABERTable, not a plain base table.
                Return MyBase.InitClone(New SACHSTABERView.SACHSTABERTable)
            End Function

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' A missing parent row means a top-level view over this table. The relation
                ' argument is not passed on in this case.
                If (parentRow Is Nothing) Then
                    Return New SACHSTABERView(Me)
                Else
                    ' Tests run in a fixed order: VGAR row view, VGAR row, own row view, then own
                    ' row. The first match builds the view with parentRelation.
                    If (TypeOf parentRow Is VGARView.VGARRowView) Then
                        Return New SACHSTABERView(CType(parentRow, VGARView.VGARRowView), parentRelation)
                    Else
                        If (TypeOf parentRow Is VGARView.VGARTable.VGARRow) Then
                            Return New SACHSTABERView(CType(parentRow, VGARView.VGARTable.VGARRow), parentRelation)
                        Else
                            If (TypeOf parentRow Is SACHSTABERView.SACHSTABERRowView) Then
                                Return New SACHSTABERView(CType(parentRow, SACHSTABERView.SACHSTABERRowView), parentRelation)
                            Else
                                If (TypeOf parentRow Is SACHSTABERView.SACHSTABERTable.SACHSTABERRow) Then
                                    ' For example, when parentRow is a SACHSTABERRow, the returned
                                    ' view is nested under that row of this same table.
                                    Return New SACHSTABERView(CType(parentRow, SACHSTABERView.SACHSTABERTable.SACHSTABERRow), parentRelation)
                                End If
                            End If
                        End If
                    End If
                End If
                ' Any non-Nothing parentRow that matches none of the four types falls through to
                ' the base CreateView.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Builds a derived row bound to this table and returns what InitRow gives back for
                ' it.
                Return MyBase.InitRow(New SACHSTABERView.SACHSTABERTable.SACHSTABERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Matches the type NewRow constructs.
                    Return GetType(SACHSTABERView.SACHSTABERTable.SACHSTABERRow)
                End Get
            End Property

            '_____________________________________________________________________________

            '''<exclude/>
            Public Class SACHSTABERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.SACHSTABERView.SACHSTABERTable.SACHSTABERRow

                ''' <summary>
                ''' Requires the derived table type and forwards it to the base constructor
                ''' unchanged.
                ''' </summary>
                Public Sub New(ByVal table As SACHSTABERView.SACHSTABERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        '''<exclude/>
        Public Class SACHSTABERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.SACHSTABERView.SACHSTABERRowView

            ''' <summary>
            ''' Row view joining a container view to one inner row. The view's NewRow(innerRow)
            ''' creates these.
            ''' </summary>
            Public Sub New(ByVal container As SACHSTABERView, ByVal innerRow As SACHSTABERView.SACHSTABERTable.SACHSTABERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
