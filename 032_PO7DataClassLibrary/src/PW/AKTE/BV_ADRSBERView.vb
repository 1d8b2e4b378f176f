' Provides the concrete view, table and row classes for BV_ADRSBER over the generated base types.
' It differs from the simpler siblings in that its table also builds a fixed set of child tables
' in CreateChildTables. CreateView selects a view constructor by testing the parent row's runtime
' type in a fixed order. The view wraps inner rows as BV_ADRSBERRowView through its protected
' NewRow. The table's NewRow creates a BV_ADRSBERRow and passes it through InitRow. The RowType
' overrides report the classes that these factories build.
Namespace PW.AKTE

    Public Class BV_ADRSBERView
        Inherits BaseTypes.PW.AKTE.BV_ADRSBERView

#Region "Constructors"
        ''' <summary>
        ''' Makes a view over the table with no parent row; CreateView chooses this when the parent
        ''' is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BV_ADRSBERTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Together with the next three overloads, this passes parentRow and relation directly to
        ''' the base. The separate parameter types match the casts in CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Lets a BV_ADRSBER view be nested under a BV_ADRSBER row, whether wrapped or plain.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_ADRSBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BV_ADRSBERTable.BV_ADRSBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' innerRow must be a BV_ADRSBERRow or a subclass; CType throws InvalidCastException for
        ''' any other row class.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_ADRSBERRowView(Me, CType(innerRow, BV_ADRSBERTable.BV_ADRSBERRow))
        End Function

        ''' <summary>
        ''' Has to agree with the class that NewRow(innerRow) creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_ADRSBERRowView)
            End Get
        End Property

        Public Class BV_ADRSBERTable
            Inherits BaseTypes.PW.AKTE.BV_ADRSBERView.BV_ADRSBERTable
            ''' <summary>
            ''' Clone relies on this constructor to get an empty table that has no parent table.
            ''' </summary>
            Protected Sub New()
            End Sub
#Region "Constructors"
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub
#End Region
            ''' <summary>
            ''' The new table receives copies of Expressions and ExtendedProperties only. It has no
            ''' parent table and no rows here, and CreateChildTables is not called from this method.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New BV_ADRSBERTable()
                Me.Expressions.CopyTo(cln.Expressions)
                ' cln is cast to ModelRowContainer so that its ExtendedProperties collection can
                ' be reached.
                Me.ExtendedProperties.CopyTo(DirectCast(cln, ObroFen.Data.ModelRowContainer).ExtendedProperties)
                Return cln
            End Function
            ''' <summary>
            ''' Builds nine child tables, all taken from the base types rather than subclasses in
            ''' this file. Each receives this table as its constructor argument, and the locals hold
            ''' them only while this method runs. The child tables are constructed in the order
            ''' listed, from ADRSBERTable through RT_ADRSKRZNAMEIDSBERTable.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim childTab As BaseTypes.PW.AKTE.BV_ADRSBERView.ADRSBERTable
                childTab = New BaseTypes.PW.AKTE.BV_ADRSBERView.ADRSBERTable(Me)
                Dim childTab1 As BaseTypes.PW.AKTE.BV_ADRSBERView.ADRSFKTBERTable
                childTab1 = New BaseTypes.PW.AKTE.BV_ADRSBERView.ADRSFKTBERTable(Me)
                Dim childTab2 As BaseTypes.PW.AKTE.BV_ADRSBERView.ADRSSZBERTable
                childTab2 = New BaseTypes.PW.AKTE.BV_ADRSBERView.ADRSSZBERTable(Me)
                Dim childTab3 As BaseTypes.PW.AKTE.BV_ADRSBERView.ADRSRABERTable
                childTab3 = New BaseTypes.PW.AKTE.BV_ADRSBERView.ADRSRABERTable(Me)
                Dim childTab4 As BaseTypes.PW.AKTE.BV_ADRSBERView.ADRSANGBERTable
                childTab4 = New BaseTypes.PW.AKTE.BV_ADRSBERView.ADRSANGBERTable(Me)
                Dim childTab5 As BaseTypes.PW.AKTE.BV_ADRSBERView.ADRSAPBERTable
                childTab5 = New BaseTypes.PW.AKTE.BV_ADRSBERView.ADRSAPBERTable(Me)
                Dim childTab6 As BaseTypes.PW.AKTE.BV_ADRSBERView.ADRSPOSTARTBERTable
                childTab6 = New BaseTypes.PW.AKTE.BV_ADRSBERView.ADRSPOSTARTBERTable(Me)
                Dim childTab7 As BaseTypes.PW.AKTE.BV_ADRSBERView.ADRSIDPABERTable
                childTab7 = New BaseTypes.PW.AKTE.BV_ADRSBERView.ADRSIDPABERTable(Me)
                Dim childTab8 As BaseTypes.PW.AKTE.BV_ADRSBERView.RT_ADRSKRZNAMEIDSBERTable
                childTab8 = New BaseTypes.PW.AKTE.BV_ADRSBERView.RT_ADRSKRZNAMEIDSBERTable(Me)

            End Sub
            ''' <summary>
            ''' Each test runs in turn, and the first match decides which constructor is used. A
            ''' BV_ADRSBERRowView parent, for example, fails both P5AKTE tests and matches the
            ''' fourth.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BV_ADRSBERView(Me)
                End If
                If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    Return New BV_ADRSBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                End If
                If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New BV_ADRSBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                End If
                If TypeOf parentRow Is BV_ADRSBERView.BV_ADRSBERRowView Then
                    Return New BV_ADRSBERView(DirectCast(parentRow, BV_ADRSBERView.BV_ADRSBERRowView), parentRelation)
                End If
                If TypeOf parentRow Is BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow Then
                    Return New BV_ADRSBERView(DirectCast(parentRow, BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow), parentRelation)
                End If

                ' A parent row of any other type is handled by the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The row is created against this table and passed through InitRow before it is
                ' returned.
                Return MyBase.InitRow(New BV_ADRSBERTable.BV_ADRSBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_ADRSBERTable.BV_ADRSBERRow)
                End Get
            End Property
#Region " BV_ADRSBERRow "
            Public Class BV_ADRSBERRow
                Inherits BaseTypes.PW.AKTE.BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow
                Public Sub New(ByVal table As BV_ADRSBERTable)
                    MyBase.New(table)
                End Sub

            End Class 'BV_ADRSBERRow
#End Region

        End Class

        Public Class BV_ADRSBERRowView
            Inherits BaseTypes.PW.AKTE.BV_ADRSBERView.BV_ADRSBERRowView
            Public Sub New(ByVal container As BV_ADRSBERView, ByVal innerRow As BV_ADRSBERTable.BV_ADRSBERRow)
                ' Passes the container view and the inner row to the base unchanged.
                MyBase.New(container, innerRow)
            End Sub
        End Class 'BV_ADRSBERRowView
    End Class

End Namespace
