Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports ObroFen.Data

Namespace P6.VGAR


    'Supports column binding in guis:
    Public Class VGENUSBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.VGENUSBERView

        '_____________________________________________________________________________

        Public Sub New(ByVal mt As VGENUSBERView.VGENUSBERTable)
            ' The upcast binds the base constructor that builds a view over the whole table,
            ' without a parent row.
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGENUSBERView.VGENUSBERTable))
        End Sub

        ''' <summary>
        ''' The four parent-row constructors mirror the four branches of CreateView. Each upcasts
        ''' its parent to the base type of the same name and forwards the relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As VGARView.VGARRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As VGARView.VGARTable.VGARRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARTable.VGARRow), relation)
        End Sub

        Public Sub New(ByVal parentRow As VGENUSBERView.VGENUSBERRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGENUSBERView.VGENUSBERRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As VGENUSBERView.VGENUSBERTable.VGENUSBERRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGENUSBERView.VGENUSBERTable.VGENUSBERRow), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                ' Returns True unconditionally, so the view is always offered for GUI binding.
                Return True
            End Get
        End Property

        '_____________________________________________________________________________

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' Creates the row view for an inner row. The CType throws InvalidCastException when
            ' innerRow is not a VGENUSBERRow or a subclass of it, and a Nothing row passes as
            ' Nothing.
            Return New VGENUSBERView.VGENUSBERRowView(Me, CType(innerRow, VGENUSBERView.VGENUSBERTable.VGENUSBERRow))
        End Function

        ''' <summary>
        ''' Must name the type that NewRow(innerRow) returns. Keep the two aligned.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(VGENUSBERView.VGENUSBERRowView)
            End Get
        End Property

        '_____________________________________________________________________________

        '''<exclude/>
        Public Class VGENUSBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.VGENUSBERView.VGENUSBERTable

            ''' <summary>
            ''' Protected constructor, called by Clone to create an empty derived table.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Attaches this table to a VGAR parent table, upcast to its base type.
            ''' </summary>
            Public Sub New(ByVal parentTable As VGARView.VGARTable)
                MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARTable))
            End Sub

            Public Overrides Function Clone() As ModelTable
                ' The derived instance passed to InitClone is what makes the clone a
                ' VGENUSBERTable rather than the base type.
                Return MyBase.InitClone(New VGENUSBERView.VGENUSBERTable)
            End Function

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' When parentRow is Nothing, the result is a top-level view and parentRelation is
                ' dropped.
                If (parentRow Is Nothing) Then
                    Return New VGENUSBERView(Me)
                Else
                    ' Types are tested in order and the first match wins. For example, a
                    ' VGARRowView parent gives a view built from that row view and parentRelation.
                    If (TypeOf parentRow Is VGARView.VGARRowView) Then
                        Return New VGENUSBERView(CType(parentRow, VGARView.VGARRowView), parentRelation)
                    Else
                        If (TypeOf parentRow Is VGARView.VGARTable.VGARRow) Then
                            Return New VGENUSBERView(CType(parentRow, VGARView.VGARTable.VGARRow), parentRelation)
                        Else
                            If (TypeOf parentRow Is VGENUSBERView.VGENUSBERRowView) Then
                                Return New VGENUSBERView(CType(parentRow, VGENUSBERView.VGENUSBERRowView), parentRelation)
                            Else
                                If (TypeOf parentRow Is VGENUSBERView.VGENUSBERTable.VGENUSBERRow) Then
                                    ' A row of this same table as the parent yields a view nested
                                    ' under that row.
                                    Return New VGENUSBERView(CType(parentRow, VGENUSBERView.VGENUSBERTable.VGENUSBERRow), parentRelation)
                                End If
                            End If
                        End If
                    End If
                End If
                ' Falls back to the base CreateView for any non-Nothing parentRow of an unlisted
                ' type.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates a derived row tied to this table and returns the result of the base
                ' InitRow for it.
                Return MyBase.InitRow(New VGENUSBERView.VGENUSBERTable.VGENUSBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Matches the type that NewRow builds.
                    Return GetType(VGENUSBERView.VGENUSBERTable.VGENUSBERRow)
                End Get
            End Property

            '_____________________________________________________________________________

            '''<exclude/>
            Public Class VGENUSBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.VGENUSBERView.VGENUSBERTable.VGENUSBERRow

                ''' <summary>
                ''' Accepts only the derived table type and hands it to the base constructor.
                ''' </summary>
                Public Sub New(ByVal table As VGENUSBERView.VGENUSBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        '''<exclude/>
        Public Class VGENUSBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.VGENUSBERView.VGENUSBERRowView

            ''' <summary>
            ''' One row view per inner row, owned by the container view. The view's NewRow(innerRow)
            ''' creates it.
            ''' </summary>
            Public Sub New(ByVal container As VGENUSBERView, ByVal innerRow As VGENUSBERView.VGENUSBERTable.VGENUSBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
