' Defines six parallel sets of typed wrappers for ADRS child data. Each set has a view class, a
' nested table class with its own row class, and a nested row-view class, all derived from the
' matching classes in BaseTypes.P6.ADRS. A table creates views through CreateView, which chooses a
' view constructor by the runtime type of the parent row. It creates rows through NewRow followed
' by InitRow. A view then wraps each inner table row in its row-view class through its own NewRow
' override. Each RowType property names the class that the matching NewRow creates, so the table
' and the view agree on row types.
Imports ObroFen.Data.Attributes

Namespace P6.ADRS

    ''' <summary>
    ''' Typed view over MANSTBER rows. Each constructor only forwards to the base class, so the
    ''' overload chosen tells the base which source to use: the table itself, an ADRS parent row or
    ''' row view, or a MANSTBER row or row view.
    ''' </summary>
    Public Class MANSTBERView
        Inherits BaseTypes.P6.ADRS.MANSTBERView

        ''' <summary>
        ''' MANSTBERTable.CreateView uses this overload when no parent row is given, so the view is
        ''' bound directly to that table.
        ''' </summary>
        Public Sub New(ByVal mt As MANSTBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The parent is an ADRS row view. The relation is passed through unchanged for the base
        ''' class to resolve.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes a row view of this same type as parent, which lets CreateView serve a relation
        ''' from MANSTBER back to itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As MANSTBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As MANSTBERTable.MANSTBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Returns a constant True whatever rows or parent the view was built with.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row the base class passes in as a MANSTBERRowView tied to this view.
        ''' DirectCast throws InvalidCastException if the inner row is not a MANSTBERRow, so the
        ''' table feeding this view has to produce that row type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New MANSTBERRowView(Me, DirectCast(innerRow, MANSTBERTable.MANSTBERRow))
        End Function

        ''' <summary>
        ''' Reports the row-view class that NewRow above creates; change the two together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(MANSTBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Typed table nested in the view. It acts as the factory both for its rows and for the
        ''' views built over it.
        ''' </summary>
        Public Class MANSTBERTable
            Inherits BaseTypes.P6.ADRS.MANSTBERView.MANSTBERTable

            ''' <summary>
            ''' Protected, so only Clone and subclasses can create a table without a parent
            ''' ADRSTable.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Normal constructor: the table is attached to the given ADRS table, which is
            ''' forwarded as is.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Creates an empty instance through the protected constructor and lets InitClone fill
            ''' it, so the copy keeps the MANSTBERTable type rather than falling back to the base
            ''' type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MANSTBERTable)
            End Function

            ''' <summary>
            ''' Chooses a MANSTBERView constructor by the runtime type of parentRow. The checks run
            ''' top to bottom and the first match wins.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim v As ObroFen.Data.ModelView

                ' With no parent row, the view is built directly on this table and parentRelation
                ' is ignored.
                If parentRow Is Nothing Then
                    v = New MANSTBERView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    v = New MANSTBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    v = New MANSTBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is MANSTBERRowView Then
                    v = New MANSTBERView(DirectCast(parentRow, MANSTBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is MANSTBERTable.MANSTBERRow Then
                    v = New MANSTBERView(DirectCast(parentRow, MANSTBERTable.MANSTBERRow), parentRelation)
                Else
                    ' Any other parent row type, such as a SEKTIONBER row, is left to the base
                    ' class implementation.
                    v = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return v
            End Function

            ''' <summary>
            ''' The new row goes through InitRow before it is returned, so whatever setup InitRow
            ''' performs applies to the typed MANSTBERRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New MANSTBERRow(Me))
            End Function

            ''' <summary>
            ''' Matches the class that NewRow creates, and MANSTBERView.NewRow casts inner rows to
            ''' this same type.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(MANSTBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Typed row with no members of its own. It passes its owning table to the base class.
            ''' </summary>
            Public Class MANSTBERRow
                Inherits BaseTypes.P6.ADRS.MANSTBERView.MANSTBERTable.MANSTBERRow

                Public Sub New(ByVal table As MANSTBERTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' Row view that pairs a MANSTBERView container with one MANSTBERRow. MANSTBERView.NewRow
        ''' creates it.
        ''' </summary>
        Public Class MANSTBERRowView
            Inherits BaseTypes.P6.ADRS.MANSTBERView.MANSTBERRowView

            Public Sub New(ByVal container As MANSTBERView, ByVal innerRow As MANSTBERView.MANSTBERTable.MANSTBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Built the same way as MANSTBERView, but over SEKTIONBERTable and its SEKTIONBERRow and
    ''' SEKTIONBERRowView types.
    ''' </summary>
    Public Class SEKTIONBERView
        Inherits BaseTypes.P6.ADRS.SEKTIONBERView

        ''' <summary>
        ''' Root view over a SEKTIONBERTable. CreateView reaches it when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As SEKTIONBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Parent row view of the same type, for a relation whose parent and child are both
        ''' SEKTIONBER.
        ''' </summary>
        Public Sub New(ByVal parentRow As SEKTIONBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As SEKTIONBERTable.SEKTIONBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The cast throws InvalidCastException for an inner row of any other type, for example a
        ''' MANSTBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New SEKTIONBERRowView(Me, DirectCast(innerRow, SEKTIONBERTable.SEKTIONBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(SEKTIONBERRowView)
            End Get
        End Property

        Public Class SEKTIONBERTable
            Inherits BaseTypes.P6.ADRS.SEKTIONBERView.SEKTIONBERTable

            ''' <summary>
            ''' Reached only through Clone in this class or from subclasses.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' InitClone receives a fresh SEKTIONBERTable, so the copy can still produce
            ''' SEKTIONBERRow and SEKTIONBERView objects.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New SEKTIONBERTable)
            End Function

            ''' <summary>
            ''' For an ADRSRowView parent the second branch runs, and for a SEKTIONBERRow parent the
            ''' fifth. A parent of any other type drops through to MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim v As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    v = New SEKTIONBERView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    v = New SEKTIONBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    v = New SEKTIONBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is SEKTIONBERRowView Then
                    v = New SEKTIONBERView(DirectCast(parentRow, SEKTIONBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is SEKTIONBERTable.SEKTIONBERRow Then
                    v = New SEKTIONBERView(DirectCast(parentRow, SEKTIONBERTable.SEKTIONBERRow), parentRelation)
                Else
                    v = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return v
            End Function

            ''' <summary>
            ''' The row is constructed with this table as its owner before InitRow receives it.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New SEKTIONBERRow(Me))
            End Function

            ''' <summary>
            ''' Has to stay equal to the type created in NewRow, because SEKTIONBERView.NewRow casts
            ''' to this class.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(SEKTIONBERRow)
                End Get
            End Property

            Public Class SEKTIONBERRow
                Inherits BaseTypes.P6.ADRS.SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow

                Public Sub New(ByVal table As SEKTIONBERTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' SEKTIONBERView.NewRow creates these, supplying the container and the inner row.
        ''' </summary>
        Public Class SEKTIONBERRowView
            Inherits BaseTypes.P6.ADRS.SEKTIONBERView.SEKTIONBERRowView

            Public Sub New(ByVal container As SEKTIONBERView, ByVal innerRow As SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Typed view for MANDATBER rows under ADRS, with constructor overloads for a table source, for
    ''' ADRS parents and for MANDATBER parents.
    ''' </summary>
    Public Class MANDATBERView
        Inherits BaseTypes.P6.ADRS.MANDATBERView

        Public Sub New(ByVal mt As MANDATBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Two overloads cover an ADRS parent given either as a row view or as a table row, and
        ''' CreateView picks between them.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As MANDATBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As MANDATBERTable.MANDATBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Fixed at True for every MANDATBERView instance.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Each inner row from the base class becomes a MANDATBERRowView whose container is this
        ''' view.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New MANDATBERRowView(Me, DirectCast(innerRow, MANDATBERTable.MANDATBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(MANDATBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Table type whose CreateView and NewRow fix the concrete view and row classes for
        ''' MANDATBER.
        ''' </summary>
        Public Class MANDATBERTable
            Inherits BaseTypes.P6.ADRS.MANDATBERView.MANDATBERTable

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' The clone starts as an empty MANDATBERTable and InitClone fills it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MANDATBERTable)
            End Function

            ''' <summary>
            ''' Row views are tested before their table-row counterparts. The overloads called
            ''' differ only in parameter type, and each receives parentRelation unchanged.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim v As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    v = New MANDATBERView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    v = New MANDATBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    v = New MANDATBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is MANDATBERRowView Then
                    v = New MANDATBERView(DirectCast(parentRow, MANDATBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is MANDATBERTable.MANDATBERRow Then
                    v = New MANDATBERView(DirectCast(parentRow, MANDATBERTable.MANDATBERRow), parentRelation)
                Else
                    v = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return v
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Creates a MANDATBERRow owned by this table and returns it once InitRow has
                ' processed it.
                Return InitRow(New MANDATBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(MANDATBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Typed row that only forwards its owning table to the base class.
            ''' </summary>
            Public Class MANDATBERRow
                Inherits BaseTypes.P6.ADRS.MANDATBERView.MANDATBERTable.MANDATBERRow

                Public Sub New(ByVal table As MANDATBERTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' Couples one MANDATBERRow with the MANDATBERView that contains it.
        ''' </summary>
        Public Class MANDATBERRowView
            Inherits BaseTypes.P6.ADRS.MANDATBERView.MANDATBERRowView

            Public Sub New(ByVal container As MANDATBERView, ByVal innerRow As MANDATBERView.MANDATBERTable.MANDATBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Typed view for HOCDGRBER rows. It accepts the same five kinds of source as the other views
    ''' in this namespace.
    ''' </summary>
    Public Class HOCDGRBERView
        Inherits BaseTypes.P6.ADRS.HOCDGRBERView

        ''' <summary>
        ''' Builds the view straight on a HOCDGRBERTable, as CreateView does when it has no parent
        ''' row.
        ''' </summary>
        Public Sub New(ByVal mt As HOCDGRBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' A HOCDGRBER row view as parent allows a relation from this table to itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As HOCDGRBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' A HOCDGRBER table row as parent serves the same self-relation when the caller has no row
        ''' view.
        ''' </summary>
        Public Sub New(ByVal parentRow As HOCDGRBERTable.HOCDGRBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast requires a HOCDGRBERRow. Any other row type stops with InvalidCastException
        ''' instead of producing a mismatched row view.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New HOCDGRBERRowView(Me, DirectCast(innerRow, HOCDGRBERTable.HOCDGRBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(HOCDGRBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Table for HOCDGRBER rows, attached to an ADRS table.
        ''' </summary>
        Public Class HOCDGRBERTable
            Inherits BaseTypes.P6.ADRS.HOCDGRBERView.HOCDGRBERTable

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Uses the protected parameterless constructor so that InitClone has a correctly typed
            ''' target.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New HOCDGRBERTable)
            End Function

            ''' <summary>
            ''' For example, a MANDATBERRow passed as parentRow matches none of the four typed tests
            ''' and reaches the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim v As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    v = New HOCDGRBERView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    v = New HOCDGRBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    v = New HOCDGRBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is HOCDGRBERRowView Then
                    v = New HOCDGRBERView(DirectCast(parentRow, HOCDGRBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is HOCDGRBERTable.HOCDGRBERRow Then
                    v = New HOCDGRBERView(DirectCast(parentRow, HOCDGRBERTable.HOCDGRBERRow), parentRelation)
                Else
                    v = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return v
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Every row this table creates is a HOCDGRBERRow that has passed through InitRow.
                Return InitRow(New HOCDGRBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(HOCDGRBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Typed row for HOCDGRBERTable with no added members.
            ''' </summary>
            Public Class HOCDGRBERRow
                Inherits BaseTypes.P6.ADRS.HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow

                Public Sub New(ByVal table As HOCDGRBERTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' Row view produced by HOCDGRBERView.NewRow for each inner HOCDGRBERRow.
        ''' </summary>
        Public Class HOCDGRBERRowView
            Inherits BaseTypes.P6.ADRS.HOCDGRBERView.HOCDGRBERRowView

            Public Sub New(ByVal container As HOCDGRBERView, ByVal innerRow As HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Typed view for KRESEKTIONBER rows, following the same pattern of constructors and overrides
    ''' as the views above.
    ''' </summary>
    Public Class KRESEKTIONBERView
        Inherits BaseTypes.P6.ADRS.KRESEKTIONBERView

        Public Sub New(ByVal mt As KRESEKTIONBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Self-typed parent row view, for a relation within KRESEKTIONBER.
        ''' </summary>
        Public Sub New(ByVal parentRow As KRESEKTIONBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As KRESEKTIONBERTable.KRESEKTIONBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Reports True unconditionally.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps the inner row; the cast accepts only KRESEKTIONBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New KRESEKTIONBERRowView(Me, DirectCast(innerRow, KRESEKTIONBERTable.KRESEKTIONBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(KRESEKTIONBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Table for KRESEKTIONBER rows, attached to an ADRS table through the public constructor.
        ''' </summary>
        Public Class KRESEKTIONBERTable
            Inherits BaseTypes.P6.ADRS.KRESEKTIONBERView.KRESEKTIONBERTable

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' The copy is a new KRESEKTIONBERTable initialised by InitClone, so its CreateView
            ''' still yields KRESEKTIONBERView.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New KRESEKTIONBERTable)
            End Function

            ''' <summary>
            ''' Maps a Nothing parent to the table-based view and each of the four known parent
            ''' types to its own overload. All other parents go to the base class.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim v As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    v = New KRESEKTIONBERView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    v = New KRESEKTIONBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    v = New KRESEKTIONBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is KRESEKTIONBERRowView Then
                    v = New KRESEKTIONBERView(DirectCast(parentRow, KRESEKTIONBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is KRESEKTIONBERTable.KRESEKTIONBERRow Then
                    v = New KRESEKTIONBERView(DirectCast(parentRow, KRESEKTIONBERTable.KRESEKTIONBERRow), parentRelation)
                Else
                    v = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return v
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Constructs a KRESEKTIONBERRow owned by this table and hands it to InitRow before
                ' returning it.
                Return InitRow(New KRESEKTIONBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(KRESEKTIONBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Typed row; its only member forwards the table to the base constructor.
            ''' </summary>
            Public Class KRESEKTIONBERRow
                Inherits BaseTypes.P6.ADRS.KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow

                Public Sub New(ByVal table As KRESEKTIONBERTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' Pairs a KRESEKTIONBERView container with one KRESEKTIONBERRow.
        ''' </summary>
        Public Class KRESEKTIONBERRowView
            Inherits BaseTypes.P6.ADRS.KRESEKTIONBERView.KRESEKTIONBERRowView

            Public Sub New(ByVal container As KRESEKTIONBERView, ByVal innerRow As KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Typed view for HOCDGR5BER rows. It is kept separate from HOCDGRBERView, and none of its
    ''' casts accept that class's row types.
    ''' </summary>
    Public Class HOCDGR5BERView
        Inherits BaseTypes.P6.ADRS.HOCDGR5BERView

        Public Sub New(ByVal mt As HOCDGR5BERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Self-typed parent row view, for a relation from HOCDGR5BER to itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As HOCDGR5BERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As HOCDGR5BERTable.HOCDGR5BERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Casts to HOCDGR5BERRow, so a HOCDGRBERRow passed here throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New HOCDGR5BERRowView(Me, DirectCast(innerRow, HOCDGR5BERTable.HOCDGR5BERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(HOCDGR5BERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Table for HOCDGR5BER rows, the last of the six ADRS child tables defined here.
        ''' </summary>
        Public Class HOCDGR5BERTable
            Inherits BaseTypes.P6.ADRS.HOCDGR5BERView.HOCDGR5BERTable

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Returns a HOCDGR5BERTable, not a base table, because InitClone starts from a fresh
            ''' instance of this class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New HOCDGR5BERTable)
            End Function

            ''' <summary>
            ''' Same dispatch as the other tables. Only HOCDGR5BER rows and row views, ADRS rows and
            ''' row views, and Nothing get a typed view here.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim v As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    v = New HOCDGR5BERView(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    v = New HOCDGR5BERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    v = New HOCDGR5BERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is HOCDGR5BERRowView Then
                    v = New HOCDGR5BERView(DirectCast(parentRow, HOCDGR5BERRowView), parentRelation)
                ElseIf TypeOf parentRow Is HOCDGR5BERTable.HOCDGR5BERRow Then
                    v = New HOCDGR5BERView(DirectCast(parentRow, HOCDGR5BERTable.HOCDGR5BERRow), parentRelation)
                Else
                    v = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return v
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The new row is owned by this table and passes through InitRow before the caller
                ' sees it.
                Return InitRow(New HOCDGR5BERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(HOCDGR5BERRow)
                End Get
            End Property

            ''' <summary>
            ''' Typed row for HOCDGR5BERTable; its constructor only forwards the table.
            ''' </summary>
            Public Class HOCDGR5BERRow
                Inherits BaseTypes.P6.ADRS.HOCDGR5BERView.HOCDGR5BERTable.HOCDGR5BERRow

                Public Sub New(ByVal table As HOCDGR5BERTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' Row view created by HOCDGR5BERView.NewRow around one HOCDGR5BERRow.
        ''' </summary>
        Public Class HOCDGR5BERRowView
            Inherits BaseTypes.P6.ADRS.HOCDGR5BERView.HOCDGR5BERRowView

            Public Sub New(ByVal container As HOCDGR5BERView, ByVal innerRow As HOCDGR5BERView.HOCDGR5BERTable.HOCDGR5BERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
