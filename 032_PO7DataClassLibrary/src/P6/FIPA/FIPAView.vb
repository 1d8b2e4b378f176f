' Defines the concrete FIPA view, table, row and row-view classes, plus two child hierarchies,
' FIPAST02View and PERSFKTIDBERView. FIPADocument builds a FIPAView, which builds a FIPATable.
' FIPATable.CreateChildTables then constructs the FIPAST02, PERSFKTIDBER, USERDATAENIDBER and
' USERDATZUIDBER tables with itself as parent. Rows pass from each table's NewRow into its view's
' NewRow, which wraps them in row views, so each hierarchy's row class, RowType and wrapper must
' match. Both child tables choose a view constructor by the parent row's runtime type, so they can
' nest under a FIPA row or a row of their own kind.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace P6.FIPA
    Public Class FIPAView
        Inherits PO7DataClassLibrary.BaseTypes.P6.FIPA.FIPAView


        Public Sub New(ByVal document As FIPADocument)
            ' A new FIPATable is made on each call, so two views created from the same document
            ' each get their own table.
            Me.New(New FIPATable(document))
        End Sub

        Public Sub New(ByVal mt As FIPATable)
            MyBase.New(mt)

        End Sub
        ''' <summary>
        ''' This overload takes the parent as a row view, and the next takes the same parent as a
        ''' FIPARow. Both forward it unchanged to the base constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As FIPARowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As FIPATable.FIPARow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' The ModelRowBase argument is narrowed implicitly to FIPATable.FIPARow to fit
        ''' FIPARowView's constructor. A row of another type throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New FIPARowView(Me, innerRow)
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FIPARowView)
            End Get
        End Property

        '_______________________________________________________ FIPATable ______________________________________________________
        '
        Public Class FIPATable

            Inherits PO7DataClassLibrary.BaseTypes.P6.FIPA.FIPAView.FIPATable

            ''' <summary>
            ''' This protected parameterless form is used by Clone, which has no document to pass.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal document As FIPADocument)
                MyBase.New(document)
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The new FIPATable is what InitClone receives, so the clone's type stays this
                ' derived class rather than the base table.
                Return InitClone(New FIPATable)
            End Function
            Protected Overrides Sub CreateChildTables()
                ' Each of the four child tables receives this FIPATable as its parentTable. This
                ' is how FIPAST02Table and PERSFKTIDBERTable get their parent.
                Dim dummy_FIPAST02View_FIPAST02Table As New FIPAST02View.FIPAST02Table(Me)
                Dim dummy_PERSFKTIDBERView_PERSFKTIDBERTable As New PERSFKTIDBERView.PERSFKTIDBERTable(Me)
                Dim dummy_USERDATAENIDBERView_USERDATAENIDBERTable As New FIPAView.USERDATAENIDBERTable(Me)
                Dim dummy_USERDATZUIDBERView_USERDATZUIDBERTable As New FIPAView.USERDATZUIDBERTable(Me)
            End Sub
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, _
                                                    ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Returns a top-level view over this table for any relation or parent row. The
                ' child tables below differ, branching on the parent's type.
                Return New FIPAView(Me)
            End Function
            '
            ' Overwridden to return specific table row
            '
            Public Overrides Function NewRow() As ModelRowBase
                ' NewRow, RowType and FIPAView.NewRow all rely on the row being a FIPARow, so
                ' change them together.
                Return MyBase.InitRow(New FIPARow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FIPARow)
                End Get
            End Property
            '_______________________________________________________ FIPATable ______________________________________________________
            '
            Public Class FIPARow

                Inherits PO7DataClassLibrary.BaseTypes.P6.FIPA.FIPAView.FIPATable.FIPARow

                Public Sub New(ByVal table As FIPAView.FIPATable) ' General constructor
                    MyBase.New(table)
                End Sub


            End Class
            '
        End Class

        '_____________________________________________________________ FIPARowView  __________________________________________________
        '
        Public Class FIPARowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.FIPA.FIPAView.FIPARowView

            ''' <summary>
            ''' The parameter is typed as FIPARow, which is why FIPAView.NewRow narrows its argument
            ''' before calling here.
            ''' </summary>
            Public Sub New(ByVal container As FIPAView, ByVal innerRow As FIPATable.FIPARow)
                MyBase.New(container, innerRow)
            End Sub


        End Class
    End Class
    ''' <summary>
    ''' Views over FIPAST02Table. They can attach to a FIPA parent or to a FIPAST02 parent, each
    ''' given as a row view or as a table row, together with its relation.
    ''' </summary>
    Public Class FIPAST02View
        Inherits PO7DataClassLibrary.BaseTypes.P6.FIPA.FIPAST02View

        Public Sub New(ByVal mt As FIPAST02Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As FIPAView.FIPARowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As FIPAView.FIPATable.FIPARow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' These self-parent overloads let CreateView place a FIPAST02 view beneath another
        ''' FIPAST02 row.
        ''' </summary>
        Public Sub New(ByVal parentRow As FIPAST02RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As FIPAST02Table.FIPAST02Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' innerRow must be a FIPAST02Row; for any other row type, the implicit narrowing throws
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New FIPAST02RowView(Me, innerRow)
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FIPAST02RowView)
            End Get
        End Property

        '_______________________________________________________ FIPAST02Table ______________________________________________________
        '
        Public Class FIPAST02Table

            Inherits PO7DataClassLibrary.BaseTypes.P6.FIPA.FIPAST02View.FIPAST02Table

            Protected Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' FIPATable.CreateChildTables calls this, passing itself as parentTable.
            ''' </summary>
            Public Sub New(ByVal parentTable As FIPAView.FIPATable)
                MyBase.New(parentTable)
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Creating FIPAST02Table here keeps clones of this table in the derived type.
                Return InitClone(New FIPAST02Table)
            End Function

            ''' <summary>
            ''' Checks run top to bottom on parentRow's runtime type, and the explicit CType in each
            ''' branch binds the call to the right constructor overload. For example, a
            ''' FIPATable.FIPARow matches the third test and becomes the new view's parent, along
            ''' with parentRelation. Nothing gives an unattached view over this table and drops
            ''' parentRelation. A row of any unlisted type reaches MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, _
                                                    ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New FIPAST02View(Me)
                ElseIf TypeOf parentRow Is FIPAView.FIPARowView Then
                    Return New FIPAST02View(CType(parentRow, FIPAView.FIPARowView), parentRelation)
                ElseIf TypeOf parentRow Is FIPAView.FIPATable.FIPARow Then
                    Return New FIPAST02View(CType(parentRow, FIPAView.FIPATable.FIPARow), parentRelation)

                ElseIf TypeOf parentRow Is FIPAST02View.FIPAST02RowView Then
                    Return New FIPAST02View(CType(parentRow, FIPAST02View.FIPAST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is FIPAST02View.FIPAST02Table.FIPAST02Row Then
                    Return New FIPAST02View(CType(parentRow, FIPAST02View.FIPAST02Table.FIPAST02Row), parentRelation)

                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            '
            ' Overwridden to return specific table row
            '
            Public Overrides Function NewRow() As ModelRowBase
                ' Matches RowType and the FIPAST02RowView wrapper, which both assume FIPAST02Row.
                Return MyBase.InitRow(New FIPAST02Row(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FIPAST02Row)
                End Get
            End Property
            '_______________________________________________________ FIPAST02Table ______________________________________________________
            '
            Public Class FIPAST02Row

                Inherits PO7DataClassLibrary.BaseTypes.P6.FIPA.FIPAST02View.FIPAST02Table.FIPAST02Row

                Public Sub New(ByVal table As FIPAST02View.FIPAST02Table) ' General constructor
                    MyBase.New(table)
                End Sub


            End Class
            '
        End Class

        '_____________________________________________________________ FIPAST02RowView  __________________________________________________
        '
        Public Class FIPAST02RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.FIPA.FIPAST02View.FIPAST02RowView

            Public Sub New(ByVal container As FIPAST02View, ByVal innerRow As FIPAST02Table.FIPAST02Row)
                MyBase.New(container, innerRow)
            End Sub


        End Class
    End Class
    ''' <summary>
    ''' Has the same shape as FIPAST02View, for the PERSFKTIDBER table. Parents may be FIPA rows or
    ''' PERSFKTIDBER rows, given as row views or as table rows.
    ''' </summary>
    Public Class PERSFKTIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.FIPA.PERSFKTIDBERView

        Public Sub New(ByVal mt As PERSFKTIDBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As FIPAView.FIPARowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As FIPAView.FIPATable.FIPARow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' These two overloads take PERSFKTIDBER parents, which lets one PERSFKTIDBER view nest
        ''' under another's row.
        ''' </summary>
        Public Sub New(ByVal parentRow As PERSFKTIDBERView.PERSFKTIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' innerRow must be a PERSFKTIDBERRow; otherwise, the implicit narrowing into the row-view
        ''' constructor throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New PERSFKTIDBERRowView(Me, innerRow)
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PERSFKTIDBERRowView)
            End Get
        End Property

        '_______________________________________________________ PERSFKTIDBERTable ______________________________________________________
        '
        Public Class PERSFKTIDBERTable

            Inherits PO7DataClassLibrary.BaseTypes.P6.FIPA.PERSFKTIDBERView.PERSFKTIDBERTable

            Protected Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Receives the FIPATable from FIPATable.CreateChildTables.
            ''' </summary>
            Public Sub New(ByVal parentTable As FIPAView.FIPATable)
                MyBase.New(parentTable)
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Keeps the clone typed as this derived table.
                Return InitClone(New PERSFKTIDBERTable)
            End Function

            ''' <summary>
            ''' Uses the same ordered type tests as FIPAST02Table.CreateView. Nothing yields a
            ''' top-level view, and a FIPA row view or row yields a view under that FIPA parent. A
            ''' PERSFKTIDBER row view or row yields a nested view, for instance a
            ''' PERSFKTIDBERRowView, which hits the fourth test. Anything else goes to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, _
                                                    ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New PERSFKTIDBERView(Me)
                ElseIf TypeOf parentRow Is FIPAView.FIPARowView Then
                    Return New PERSFKTIDBERView(CType(parentRow, FIPAView.FIPARowView), parentRelation)
                ElseIf TypeOf parentRow Is FIPAView.FIPATable.FIPARow Then
                    Return New PERSFKTIDBERView(CType(parentRow, FIPAView.FIPATable.FIPARow), parentRelation)

                ElseIf TypeOf parentRow Is PERSFKTIDBERView.PERSFKTIDBERRowView Then
                    Return New PERSFKTIDBERView(CType(parentRow, PERSFKTIDBERView.PERSFKTIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow Then
                    Return New PERSFKTIDBERView(CType(parentRow, PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow), parentRelation)

                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            '
            ' Overwridden to return specific table row
            '
            Public Overrides Function NewRow() As ModelRowBase
                ' Keep this in step with RowType and PERSFKTIDBERView.NewRow; all three assume
                ' PERSFKTIDBERRow.
                Return MyBase.InitRow(New PERSFKTIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(PERSFKTIDBERRow)
                End Get
            End Property
            '_______________________________________________________ PERSFKTIDBERTable ______________________________________________________
            '
            Public Class PERSFKTIDBERRow

                Inherits PO7DataClassLibrary.BaseTypes.P6.FIPA.PERSFKTIDBERView.PERSFKTIDBERTable.PERSFKTIDBERRow

                Public Sub New(ByVal table As PERSFKTIDBERView.PERSFKTIDBERTable) ' General constructor
                    MyBase.New(table)
                End Sub


            End Class
            '
        End Class

        '_____________________________________________________________ PERSFKTIDBERRowView  __________________________________________________
        '
        Public Class PERSFKTIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.FIPA.PERSFKTIDBERView.PERSFKTIDBERRowView

            ''' <summary>
            ''' The parameter is typed as PERSFKTIDBERRow, matching what PERSFKTIDBERView.NewRow
            ''' narrows to.
            ''' </summary>
            Public Sub New(ByVal container As PERSFKTIDBERView, ByVal innerRow As PERSFKTIDBERTable.PERSFKTIDBERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class
    End Class
End Namespace
