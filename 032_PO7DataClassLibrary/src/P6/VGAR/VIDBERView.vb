Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports ObroFen.Data

Namespace P6.VGAR


    'Supports column binding in guis:
    Public Class VIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.VIDBERView

        '_____________________________________________________________________________

        Public Sub New(ByVal mt As VIDBERView.VIDBERTable)
            ' The upcast selects the base constructor for a view over the whole table, with no
            ' parent row.
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.VGAR.VIDBERView.VIDBERTable))
        End Sub

        ''' <summary>
        ''' Each parent-row constructor handles one of the types that CreateView tests. It upcasts
        ''' the parent to the base type of the same name before calling the base constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As VGARView.VGARRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As VGARView.VGARTable.VGARRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARTable.VGARRow), relation)
        End Sub

        Public Sub New(ByVal parentRow As VIDBERView.VIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VIDBERView.VIDBERRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As VIDBERView.VIDBERTable.VIDBERRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VIDBERView.VIDBERTable.VIDBERRow), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                ' Returns True unconditionally.
                Return True
            End Get
        End Property

        '_____________________________________________________________________________

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' Wraps the inner row in a row view of this view. The CType throws
            ' InvalidCastException for a row that is not a VIDBERRow or a subclass of it, and
            ' passes Nothing through.
            Return New VIDBERView.VIDBERRowView(Me, CType(innerRow, VIDBERView.VIDBERTable.VIDBERRow))
        End Function

        ''' <summary>
        ''' Same type NewRow(innerRow) creates. Changing one needs the other changed too.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(VIDBERView.VIDBERRowView)
            End Get
        End Property

        '_____________________________________________________________________________

        '''<exclude/>
        Public Class VIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.VIDBERView.VIDBERTable

            ''' <summary>
            ''' Protected constructor that Clone uses to get an empty derived instance.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Builds the table under a VGAR parent table, upcast to the base type.
            ''' </summary>
            Public Sub New(ByVal parentTable As VGARView.VGARTable)
                MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARTable))
            End Sub

            Public Overrides Function Clone() As ModelTable
                ' Supplying a new VIDBERTable to InitClone keeps the clone's runtime type derived.
                Return MyBase.InitClone(New VIDBERView.VIDBERTable)
            End Function

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' No parent row means a top-level view over this table, and parentRelation goes
                ' unused.
                If (parentRow Is Nothing) Then
                    Return New VIDBERView(Me)
                Else
                    ' Checks run in this order and stop at the first match: VGAR row view, VGAR
                    ' row, own row view, own row.
                    If (TypeOf parentRow Is VGARView.VGARRowView) Then
                        Return New VIDBERView(CType(parentRow, VGARView.VGARRowView), parentRelation)
                    Else
                        If (TypeOf parentRow Is VGARView.VGARTable.VGARRow) Then
                            Return New VIDBERView(CType(parentRow, VGARView.VGARTable.VGARRow), parentRelation)
                        Else
                            If (TypeOf parentRow Is VIDBERView.VIDBERRowView) Then
                                Return New VIDBERView(CType(parentRow, VIDBERView.VIDBERRowView), parentRelation)
                            Else
                                If (TypeOf parentRow Is VIDBERView.VIDBERTable.VIDBERRow) Then
                                    ' For example, a VIDBERRow parent yields a view nested under
                                    ' that row of this same table.
                                    Return New VIDBERView(CType(parentRow, VIDBERView.VIDBERTable.VIDBERRow), parentRelation)
                                End If
                            End If
                        End If
                    End If
                End If
                ' Any non-Nothing parentRow of an unlisted type is left to the base CreateView.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row passed to InitRow is the derived type and is bound to this table.
                Return MyBase.InitRow(New VIDBERView.VIDBERTable.VIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Agrees with the type NewRow constructs.
                    Return GetType(VIDBERView.VIDBERTable.VIDBERRow)
                End Get
            End Property

            '_____________________________________________________________________________

            '''<exclude/>
            Public Class VIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.VIDBERView.VIDBERTable.VIDBERRow

                ''' <summary>
                ''' Requires the derived table type and forwards it unchanged.
                ''' </summary>
                Public Sub New(ByVal table As VIDBERView.VIDBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        '''<exclude/>
        Public Class VIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.VIDBERView.VIDBERRowView

            ''' <summary>
            ''' Joins a container view to one inner row. The view's NewRow(innerRow) creates these.
            ''' </summary>
            Public Sub New(ByVal container As VIDBERView, ByVal innerRow As VIDBERView.VIDBERTable.VIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
