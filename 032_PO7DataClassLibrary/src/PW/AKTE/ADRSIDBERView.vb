' Supplies the concrete view, table and row classes for ADRSIDBER on top of the generated base
' types, so the framework creates these derived types instead of the base ones. The table chooses
' a view constructor in CreateView from the runtime type of the parent row. The view then wraps
' each inner table row in an ADRSIDBERRowView through its protected NewRow. The table creates new
' rows itself and passes them through InitRow. The RowType properties at view and table level must
' name the same classes those factory methods produce.
Namespace PW.AKTE

    Public Class ADRSIDBERView
        Inherits BaseTypes.PW.AKTE.ADRSIDBERView

#Region "Constructors"
        ''' <summary>
        ''' Builds a view over the whole table with no parent row; CreateView takes this path when
        ''' it receives Nothing as the parent.
        ''' </summary>
        Public Sub New(ByVal mt As ADRSIDBERTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Each of the four parent-row overloads hands the row and relation to the base unchanged;
        ''' they exist so CreateView can pass the parent in its exact static type.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Accepting a row of this same data lets a view of ADRSIDBER be opened beneath an
        ''' ADRSIDBER row, in wrapped or plain form.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSIDBERTable.ADRSIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' innerRow must be an ADRSIDBERRow or a subclass; CType throws InvalidCastException for
        ''' any other row class.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New ADRSIDBERRowView(Me, CType(innerRow, ADRSIDBERTable.ADRSIDBERRow))
        End Function

        ''' <summary>
        ''' Must name the class that NewRow(innerRow) creates, so the two stay in step when either
        ''' is changed.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ADRSIDBERRowView)
            End Get
        End Property

        Public Class ADRSIDBERTable
            Inherits BaseTypes.PW.AKTE.ADRSIDBERView.ADRSIDBERTable
            ''' <summary>
            ''' Gives Clone a way to create an empty table without a parent table.
            ''' </summary>
            Protected Sub New()
            End Sub
#Region "Constructors"
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub
#End Region
            ''' <summary>
            ''' The copy gets only Expressions and ExtendedProperties; it is made with the
            ''' parameterless constructor, so it has no parent table, and no rows are carried over
            ''' here.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New ADRSIDBERTable()
                Me.Expressions.CopyTo(cln.Expressions)
                Me.ExtendedProperties.CopyTo(DirectCast(cln, ObroFen.Data.ModelRowContainer).ExtendedProperties)
                Return cln
            End Function

            ''' <summary>
            ''' Tests run in a fixed order: Nothing first, then the P5AKTE wrapper and plain row,
            ''' then this data's wrapper and plain row. For example, a P5AKTERowView parent matches
            ''' the second test and never reaches the base call.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New ADRSIDBERView(Me)
                End If
                If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    Return New ADRSIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                End If
                If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New ADRSIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                End If
                If TypeOf parentRow Is ADRSIDBERView.ADRSIDBERRowView Then
                    Return New ADRSIDBERView(DirectCast(parentRow, ADRSIDBERView.ADRSIDBERRowView), parentRelation)
                End If
                If TypeOf parentRow Is ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow Then
                    Return New ADRSIDBERView(DirectCast(parentRow, ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow), parentRelation)
                End If

                ' A parent row of any type not tested above is handed to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The row is built against this table and sent through InitRow before it is
                ' returned.
                Return MyBase.InitRow(New ADRSIDBERTable.ADRSIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ADRSIDBERTable.ADRSIDBERRow)
                End Get
            End Property
#Region " ADRSIDBERRow "
            Public Class ADRSIDBERRow
                Inherits BaseTypes.PW.AKTE.ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow
                Public Sub New(ByVal table As ADRSIDBERTable)
                    MyBase.New(table)
                End Sub

            End Class 'ADRSIDBERRow
#End Region

        End Class

        Public Class ADRSIDBERRowView
            Inherits BaseTypes.PW.AKTE.ADRSIDBERView.ADRSIDBERRowView
            ''' <summary>
            ''' The container view and the table row are forwarded to the base as they are.
            ''' </summary>
            Public Sub New(ByVal container As ADRSIDBERView, ByVal innerRow As ADRSIDBERTable.ADRSIDBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class 'ADRSIDBERRowView
    End Class

End Namespace
