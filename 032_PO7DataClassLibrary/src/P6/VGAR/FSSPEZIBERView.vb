Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports ObroFen.Data

Namespace P6.VGAR


    'Supports column binding in guis:
    Public Class FSSPEZIBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.FSSPEZIBERView

        '_____________________________________________________________________________

        Public Sub New(ByVal mt As FSSPEZIBERView.FSSPEZIBERTable)
            ' Upcasts the derived table to its base table type so the base constructor that takes
            ' a table is bound. This builds a view over the whole table, with no parent row.
            MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.VGAR.FSSPEZIBERView.FSSPEZIBERTable))
        End Sub

        ''' <summary>
        ''' The next four constructors build a view tied to a parent row through a relation. Each
        ''' takes one of the four parent types that CreateView tests for, and each upcasts its
        ''' argument to the base type of the same name before calling the base constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As VGARView.VGARRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As VGARView.VGARTable.VGARRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARTable.VGARRow), relation)
        End Sub

        Public Sub New(ByVal parentRow As FSSPEZIBERView.FSSPEZIBERRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.FSSPEZIBERView.FSSPEZIBERRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.VGAR.FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow), relation)
        End Sub

        '_____________________________________________________________________________

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                ' Returns True unconditionally, so every instance reports itself as usable for GUI
                ' binding.
                Return True
            End Get
        End Property

        '_____________________________________________________________________________

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' Wraps one inner table row in a row view owned by this view. Under Option Strict the
            ' CType throws InvalidCastException if innerRow is not an FSSPEZIBERRow or a subclass
            ' of it, and a Nothing innerRow passes through as Nothing.
            Return New FSSPEZIBERView.FSSPEZIBERRowView(Me, CType(innerRow, FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow))
        End Function

        ''' <summary>
        ''' Reports the row view type, which is the same type NewRow(innerRow) creates. If one of
        ''' the two changes, change the other to match.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(FSSPEZIBERView.FSSPEZIBERRowView)
            End Get
        End Property

        '_____________________________________________________________________________

        '''<exclude/>
        Public Class FSSPEZIBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.FSSPEZIBERView.FSSPEZIBERTable

            ''' <summary>
            ''' Clone below uses this protected parameterless constructor to get an empty instance
            ''' of the derived table type.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Builds this table as a child of a VGAR table. The parent is upcast to the base VGAR
            ''' table type for the base constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As VGARView.VGARTable)
                MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.VGAR.VGARView.VGARTable))
            End Sub

            ''' <summary>
            ''' Hands a fresh, empty instance of this derived class to the base InitClone. That way
            ''' the clone starts from the derived type rather than the base table type.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return MyBase.InitClone(New FSSPEZIBERView.FSSPEZIBERTable)
            End Function

            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' With no parent row, the result is a top-level view over this table, and
                ' parentRelation is ignored even if it is set.
                If (parentRow Is Nothing) Then
                    Return New FSSPEZIBERView(Me)
                Else
                    ' The type tests run in this order and the first match returns. For example, a
                    ' VGARRowView parent yields a view built from that row view and
                    ' parentRelation.
                    If (TypeOf parentRow Is VGARView.VGARRowView) Then
                        Return New FSSPEZIBERView(CType(parentRow, VGARView.VGARRowView), parentRelation)
                    Else
                        If (TypeOf parentRow Is VGARView.VGARTable.VGARRow) Then
                            Return New FSSPEZIBERView(CType(parentRow, VGARView.VGARTable.VGARRow), parentRelation)
                        Else
                            If (TypeOf parentRow Is FSSPEZIBERView.FSSPEZIBERRowView) Then
                                Return New FSSPEZIBERView(CType(parentRow, FSSPEZIBERView.FSSPEZIBERRowView), parentRelation)
                            Else
                                ' A row of this same table as the parent gives a view nested under
                                ' that row.
                                If (TypeOf parentRow Is FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow) Then
                                    Return New FSSPEZIBERView(CType(parentRow, FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow), parentRelation)
                                End If
                            End If
                        End If
                    End If
                End If
                ' Reached only when parentRow is not Nothing and matches none of the four types
                ' above. The base implementation then decides the result.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates a derived row bound to this table and passes it to the base InitRow. The
                ' row InitRow receives therefore has the type that RowType reports.
                Return MyBase.InitRow(New FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow(Me))
            End Function

            ''' <summary>
            ''' Matches the type NewRow constructs. Keep the two in step.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow)
                End Get
            End Property

            '_____________________________________________________________________________

            '''<exclude/>
            Public Class FSSPEZIBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow

                ''' <summary>
                ''' A row must be created with a table of this derived type, which is passed
                ''' straight to the base constructor.
                ''' </summary>
                Public Sub New(ByVal table As FSSPEZIBERView.FSSPEZIBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        '''<exclude/>
        Public Class FSSPEZIBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.VGAR.FSSPEZIBERView.FSSPEZIBERRowView

            ''' <summary>
            ''' Pairs a container view with one inner row of its table. The view's NewRow(innerRow)
            ''' creates these.
            ''' </summary>
            Public Sub New(ByVal container As FSSPEZIBERView, ByVal innerRow As FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
