' Derives concrete view, table and row classes for BMERKIDBER from the generated base types, so
' the framework instantiates these subclasses. CreateView on the table inspects the parent row's
' runtime type to pick a matching view constructor. The view's protected NewRow casts each inner
' row to BMERKIDBERRow and wraps it in a BMERKIDBERRowView. Fresh table rows come from the table's
' NewRow via InitRow. Each RowType property reports the class that its own level's factory method
' creates.
Namespace PW.AKTE

    Public Class BMERKIDBERView
        Inherits BaseTypes.PW.AKTE.BMERKIDBERView

#Region "Constructors"
        ''' <summary>
        ''' The view built here has no parent row; CreateView uses it when called without one.
        ''' </summary>
        Public Sub New(ByVal mt As BMERKIDBERTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' This overload and the three that follow simply forward parentRow and relation to the
        ''' base. The distinct parameter types let CreateView dispatch after its casts.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' A view of BMERKIDBER can also sit below a BMERKIDBER row, either as a row view or as a
        ''' plain table row.
        ''' </summary>
        Public Sub New(ByVal parentRow As BMERKIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BMERKIDBERTable.BMERKIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' CType fails with InvalidCastException if innerRow is not a BMERKIDBERRow or a derived
        ''' class.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BMERKIDBERRowView(Me, CType(innerRow, BMERKIDBERTable.BMERKIDBERRow))
        End Function

        ''' <summary>
        ''' Kept equal to the class returned by NewRow(innerRow) above.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BMERKIDBERRowView)
            End Get
        End Property

        Public Class BMERKIDBERTable
            Inherits BaseTypes.PW.AKTE.BMERKIDBERView.BMERKIDBERTable
            ''' <summary>
            ''' Only Clone uses this parameterless form, which leaves the table without a parent
            ''' table.
            ''' </summary>
            Protected Sub New()
            End Sub
#Region "Constructors"
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub
#End Region
            ''' <summary>
            ''' Copies just the Expressions and ExtendedProperties collections into a new parentless
            ''' table; the shown code copies no rows.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New BMERKIDBERTable()
                Me.Expressions.CopyTo(cln.Expressions)
                ' cln is typed ModelTable, so it is cast to ModelRowContainer to reach its
                ' ExtendedProperties.
                Me.ExtendedProperties.CopyTo(DirectCast(cln, ObroFen.Data.ModelRowContainer).ExtendedProperties)
                Return cln
            End Function

            ''' <summary>
            ''' The first matching test wins: Nothing, P5AKTERowView, P5AKTERow, BMERKIDBERRowView,
            ''' then BMERKIDBERRow. A plain P5AKTERow parent, for instance, fails the wrapper test
            ''' and is caught by the third check.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BMERKIDBERView(Me)
                End If
                If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    Return New BMERKIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                End If
                If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New BMERKIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                End If
                If TypeOf parentRow Is BMERKIDBERView.BMERKIDBERRowView Then
                    Return New BMERKIDBERView(DirectCast(parentRow, BMERKIDBERView.BMERKIDBERRowView), parentRelation)
                End If
                If TypeOf parentRow Is BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow Then
                    Return New BMERKIDBERView(DirectCast(parentRow, BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow), parentRelation)
                End If

                ' Unrecognised parent row types go to the base class unchanged.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' InitRow receives the newly created row before it is returned.
                Return MyBase.InitRow(New BMERKIDBERTable.BMERKIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BMERKIDBERTable.BMERKIDBERRow)
                End Get
            End Property
#Region " BMERKIDBERRow "
            Public Class BMERKIDBERRow
                Inherits BaseTypes.PW.AKTE.BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
                Public Sub New(ByVal table As BMERKIDBERTable)
                    MyBase.New(table)
                End Sub

            End Class 'BMERKIDBERRow
#End Region

        End Class

        Public Class BMERKIDBERRowView
            Inherits BaseTypes.PW.AKTE.BMERKIDBERView.BMERKIDBERRowView
            Public Sub New(ByVal container As BMERKIDBERView, ByVal innerRow As BMERKIDBERTable.BMERKIDBERRow)
                ' Forwards the owning view and the table row to the base constructor.
                MyBase.New(container, innerRow)
            End Sub
        End Class 'BMERKIDBERRowView
    End Class

End Namespace
