Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports ObroFen.Data

Namespace P6.VGAR


    'Supports column binding in guis:
    Public Class VSTBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.VSTBERView

        '_____________________________________________________________________________

        Public Sub New(ByVal mt As VSTBERView.VSTBERTable)
            ' Upcasting the table chooses the base constructor for a view with no parent row,
            ' covering the whole table.
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.VGAR.VSTBERView.VSTBERTable))
        End Sub

        ''' <summary>
        ''' The following four constructors match the four branches of CreateView. Each upcasts its
        ''' parent argument to the base type of the same name and forwards the relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As VGARView.VGARRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As VGARView.VGARTable.VGARRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARTable.VGARRow), relation)
        End Sub

        Public Sub New(ByVal parentRow As VSTBERView.VSTBERRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VSTBERView.VSTBERRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As VSTBERView.VSTBERTable.VSTBERRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VSTBERView.VSTBERTable.VSTBERRow), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                ' Returns True unconditionally, so the view is always treated as GUI-bindable.
                Return True
            End Get
        End Property

        '_____________________________________________________________________________

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' Builds a row view for one inner row. The CType throws InvalidCastException unless
            ' innerRow is a VSTBERRow or a subclass of it, and Nothing passes through.
            Return New VSTBERView.VSTBERRowView(Me, CType(innerRow, VSTBERView.VSTBERTable.VSTBERRow))
        End Function

        ''' <summary>
        ''' Reports the type returned by NewRow(innerRow). Keep the two consistent.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(VSTBERView.VSTBERRowView)
            End Get
        End Property

        '_____________________________________________________________________________

        '''<exclude/>
        Public Class VSTBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.VSTBERView.VSTBERTable

            ''' <summary>
            ''' Protected so that Clone can create an empty instance of this derived table.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Child-table constructor. The VGAR parent is upcast to its base type.
            ''' </summary>
            Public Sub New(ByVal parentTable As VGARView.VGARTable)
                MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARTable))
            End Sub

            Public Overrides Function Clone() As ModelTable
                ' Passing a new derived instance to InitClone keeps the clone a VSTBERTable.
                Return MyBase.InitClone(New VSTBERView.VSTBERTable)
            End Function

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' With parentRow Nothing, the result is a top-level view over this table, whatever
                ' parentRelation holds.
                If (parentRow Is Nothing) Then
                    Return New VSTBERView(Me)
                Else
                    ' The first matching runtime type wins. For example, a VGARRow parent that is
                    ' not a VGARRowView reaches the second test and builds a view from that row.
                    If (TypeOf parentRow Is VGARView.VGARRowView) Then
                        Return New VSTBERView(CType(parentRow, VGARView.VGARRowView), parentRelation)
                    Else
                        If (TypeOf parentRow Is VGARView.VGARTable.VGARRow) Then
                            Return New VSTBERView(CType(parentRow, VGARView.VGARTable.VGARRow), parentRelation)
                        Else
                            If (TypeOf parentRow Is VSTBERView.VSTBERRowView) Then
                                Return New VSTBERView(CType(parentRow, VSTBERView.VSTBERRowView), parentRelation)
                            Else
                                If (TypeOf parentRow Is VSTBERView.VSTBERTable.VSTBERRow) Then
                                    ' A VSTBERRow parent yields a view nested under that row of
                                    ' this same table.
                                    Return New VSTBERView(CType(parentRow, VSTBERView.VSTBERTable.VSTBERRow), parentRelation)
                                End If
                            End If
                        End If
                    End If
                End If
                ' Only a non-Nothing parentRow of an unlisted type gets here, and the base
                ' implementation decides.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates a derived row tied to this table and returns what InitRow gives back.
                Return MyBase.InitRow(New VSTBERView.VSTBERTable.VSTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Matches the type NewRow constructs.
                    Return GetType(VSTBERView.VSTBERTable.VSTBERRow)
                End Get
            End Property

            '_____________________________________________________________________________

            '''<exclude/>
            Public Class VSTBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.VSTBERView.VSTBERTable.VSTBERRow

                ''' <summary>
                ''' Takes only the derived table type and forwards it to the base constructor.
                ''' </summary>
                Public Sub New(ByVal table As VSTBERView.VSTBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        '''<exclude/>
        Public Class VSTBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.VSTBERView.VSTBERRowView

            ''' <summary>
            ''' Row view owned by a container view and wrapping one inner row. The view's
            ''' NewRow(innerRow) creates these.
            ''' </summary>
            Public Sub New(ByVal container As VSTBERView, ByVal innerRow As VSTBERView.VSTBERTable.VSTBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
