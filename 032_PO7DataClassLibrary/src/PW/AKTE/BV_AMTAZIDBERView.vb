' Gives BV_AMTAZIDBER concrete view, table and row subclasses over the generated base types. Its
' table also builds two child tables in CreateChildTables. The table's CreateView matches the
' parent row's runtime type against four known types, then falls back to the base. The view turns
' inner rows into BV_AMTAZIDBERRowView objects through its protected NewRow. New table rows are
' made by the table and passed through InitRow. The RowType properties at both levels name the
' classes those factories return.
Namespace PW.AKTE

    Public Class BV_AMTAZIDBERView
        Inherits BaseTypes.PW.AKTE.BV_AMTAZIDBERView

#Region "Constructors"
        ''' <summary>
        ''' Builds a view with no parent row; this is what CreateView returns when parentRow is
        ''' Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BV_AMTAZIDBERTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' This overload and the three after it forward parentRow and relation unchanged. Their
        ''' distinct parameter types are what CreateView relies on after each cast.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' A BV_AMTAZIDBER view can also be opened under a BV_AMTAZIDBER row, in wrapped or plain
        ''' form.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_AMTAZIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_AMTAZIDBERTable.BV_AMTAZIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' CType throws InvalidCastException unless innerRow is a BV_AMTAZIDBERRow or derives from
        ''' it.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_AMTAZIDBERRowView(Me, CType(innerRow, BV_AMTAZIDBERTable.BV_AMTAZIDBERRow))
        End Function

        ''' <summary>
        ''' Must remain the class that NewRow(innerRow) produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_AMTAZIDBERRowView)
            End Get
        End Property

        Public Class BV_AMTAZIDBERTable
            Inherits BaseTypes.PW.AKTE.BV_AMTAZIDBERView.BV_AMTAZIDBERTable
            ''' <summary>
            ''' Exists for Clone, which needs a table with no parent table.
            ''' </summary>
            Protected Sub New()
            End Sub
#Region "Constructors"
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub
#End Region
            ''' <summary>
            ''' Only the Expressions and ExtendedProperties collections reach the copy. The clone
            ''' has no parent table, and this method copies no rows or child tables.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New BV_AMTAZIDBERTable()
                Me.Expressions.CopyTo(cln.Expressions)
                Me.ExtendedProperties.CopyTo(DirectCast(cln, ObroFen.Data.ModelRowContainer).ExtendedProperties)
                Return cln
            End Function
            ''' <summary>
            ''' Constructs two child tables from the base types, AMTAZIDBERTable first and then
            ''' AMTAZDTIDBERTable. Each receives this table as its argument.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim childTab As BaseTypes.PW.AKTE.BV_AMTAZIDBERView.AMTAZIDBERTable
                childTab = New BaseTypes.PW.AKTE.BV_AMTAZIDBERView.AMTAZIDBERTable(Me)
                Dim childTab1 As BaseTypes.PW.AKTE.BV_AMTAZIDBERView.AMTAZDTIDBERTable
                childTab1 = New BaseTypes.PW.AKTE.BV_AMTAZIDBERView.AMTAZDTIDBERTable(Me)
            End Sub
            ''' <summary>
            ''' The checks run in order: Nothing, P5AKTERowView, P5AKTERow, BV_AMTAZIDBERRowView,
            ''' BV_AMTAZIDBERRow. A plain BV_AMTAZIDBERRow parent, for instance, reaches the last
            ''' test.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BV_AMTAZIDBERView(Me)
                End If
                If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    Return New BV_AMTAZIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                End If
                If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New BV_AMTAZIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                End If
                If TypeOf parentRow Is BV_AMTAZIDBERView.BV_AMTAZIDBERRowView Then
                    Return New BV_AMTAZIDBERView(DirectCast(parentRow, BV_AMTAZIDBERView.BV_AMTAZIDBERRowView), parentRelation)
                End If
                If TypeOf parentRow Is BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow Then
                    Return New BV_AMTAZIDBERView(DirectCast(parentRow, BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow), parentRelation)
                End If

                ' A parent row of any type not tested above is passed on to the base.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' InitRow is applied to the newly created row before it is returned.
                Return MyBase.InitRow(New BV_AMTAZIDBERTable.BV_AMTAZIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_AMTAZIDBERTable.BV_AMTAZIDBERRow)
                End Get
            End Property
#Region " BV_AMTAZIDBERRow "
            Public Class BV_AMTAZIDBERRow
                Inherits BaseTypes.PW.AKTE.BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow
                Public Sub New(ByVal table As BV_AMTAZIDBERTable)
                    MyBase.New(table)
                End Sub

            End Class 'BV_AMTAZIDBERRow
#End Region

        End Class

        Public Class BV_AMTAZIDBERRowView
            Inherits BaseTypes.PW.AKTE.BV_AMTAZIDBERView.BV_AMTAZIDBERRowView
            Public Sub New(ByVal container As BV_AMTAZIDBERView, ByVal innerRow As BV_AMTAZIDBERTable.BV_AMTAZIDBERRow)
                ' Hands the owning view and the table row to the base constructor.
                MyBase.New(container, innerRow)
            End Sub
        End Class 'BV_AMTAZIDBERRowView
    End Class

End Namespace
