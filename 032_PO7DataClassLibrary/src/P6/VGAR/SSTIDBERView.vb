Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports ObroFen.Data

Namespace P6.VGAR


    ''' <summary>
    ''' View class whose nested table, row and row view types derive from the base types of the same
    ''' name. It also reports itself as GUI-compatible.
    ''' </summary>
    Public Class SSTIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.SSTIDBERView

        '_____________________________________________________________________________

        Public Sub New(ByVal mt As SSTIDBERView.SSTIDBERTable)
            ' Upcasting the table picks the base constructor for a view over the whole table, with
            ' no parent row.
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.VGAR.SSTIDBERView.SSTIDBERTable))
        End Sub

        ''' <summary>
        ''' Each of the next four constructors takes one of the parent types tested in CreateView.
        ''' It upcasts that parent to the base type of the same name and passes the relation along.
        ''' </summary>
        Public Sub New(ByVal parentRow As VGARView.VGARRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As VGARView.VGARTable.VGARRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARTable.VGARRow), relation)
        End Sub

        Public Sub New(ByVal parentRow As SSTIDBERView.SSTIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.SSTIDBERView.SSTIDBERRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As SSTIDBERView.SSTIDBERTable.SSTIDBERRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.SSTIDBERView.SSTIDBERTable.SSTIDBERRow), relation)
        End Sub

        '_____________________________________________________________________________

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                ' Returns True unconditionally.
                Return True
            End Get
        End Property

        '_____________________________________________________________________________

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' Wraps an inner row in a row view owned by this view. The CType throws
            ' InvalidCastException if innerRow is not an SSTIDBERRow or a subclass of it, while
            ' Nothing passes through.
            Return New SSTIDBERView.SSTIDBERRowView(Me, CType(innerRow, SSTIDBERView.SSTIDBERTable.SSTIDBERRow))
        End Function

        ''' <summary>
        ''' Reports the same row view type that NewRow(innerRow) creates. Change both together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(SSTIDBERView.SSTIDBERRowView)
            End Get
        End Property

        '_____________________________________________________________________________

        '''<exclude/>
        Public Class SSTIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.SSTIDBERView.SSTIDBERTable

            ''' <summary>
            ''' Protected parameterless constructor, used by Clone to get an empty derived instance.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Creates the table under a VGAR parent table, upcast to its base type.
            ''' </summary>
            Public Sub New(ByVal parentTable As VGARView.VGARTable)
                MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARTable))
            End Sub

            Public Overrides Function Clone() As ModelTable
                ' The fresh derived instance given to InitClone is what keeps the clone's type as
                ' SSTIDBERTable.
                Return MyBase.InitClone(New SSTIDBERView.SSTIDBERTable)
            End Function

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' No parent row gives a top-level view over this table, and parentRelation is not
                ' used.
                If (parentRow Is Nothing) Then
                    Return New SSTIDBERView(Me)
                Else
                    ' The first matching type returns, tested in this order: VGAR row view, VGAR
                    ' row, own row view, own row.
                    If (TypeOf parentRow Is VGARView.VGARRowView) Then
                        Return New SSTIDBERView(CType(parentRow, VGARView.VGARRowView), parentRelation)
                    Else
                        If (TypeOf parentRow Is VGARView.VGARTable.VGARRow) Then
                            Return New SSTIDBERView(CType(parentRow, VGARView.VGARTable.VGARRow), parentRelation)
                        Else
                            If (TypeOf parentRow Is SSTIDBERView.SSTIDBERRowView) Then
                                Return New SSTIDBERView(CType(parentRow, SSTIDBERView.SSTIDBERRowView), parentRelation)
                            Else
                                If (TypeOf parentRow Is SSTIDBERView.SSTIDBERTable.SSTIDBERRow) Then
                                    ' For example, passing an SSTIDBERRow yields a view nested
                                    ' under that row of this same table, linked by parentRelation.
                                    Return New SSTIDBERView(CType(parentRow, SSTIDBERView.SSTIDBERTable.SSTIDBERRow), parentRelation)
                                End If
                            End If
                        End If
                    End If
                End If
                ' Only a non-Nothing parentRow of some other type reaches this line. The base
                ' implementation handles it.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row given to InitRow is the derived type and is bound to this table.
                Return MyBase.InitRow(New SSTIDBERView.SSTIDBERTable.SSTIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Agrees with the type NewRow constructs.
                    Return GetType(SSTIDBERView.SSTIDBERTable.SSTIDBERRow)
                End Get
            End Property

            '_____________________________________________________________________________

            '''<exclude/>
            Public Class SSTIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.SSTIDBERView.SSTIDBERTable.SSTIDBERRow

                ''' <summary>
                ''' Takes only the derived table type and forwards it to the base constructor.
                ''' </summary>
                Public Sub New(ByVal table As SSTIDBERView.SSTIDBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        '''<exclude/>
        Public Class SSTIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.SSTIDBERView.SSTIDBERRowView

            ''' <summary>
            ''' Binds a container view to one inner row. The view's NewRow(innerRow) is where these
            ''' are made.
            ''' </summary>
            Public Sub New(ByVal container As SSTIDBERView, ByVal innerRow As SSTIDBERView.SSTIDBERTable.SSTIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
