' Specializes the K121 model types so that K121 data is shown through GUI-capable views. K121View
' sits over a K121Table. Whenever the base view needs a row object it calls NewRow, which wraps
' the table's K121Row in a K121RowView. The RowType property at each level names the type its
' NewRow produces, so the two must change together. The table adds its two user-data child tables
' when the base asks for them.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K121
    Public Class K121View
        Inherits BaseTypes.P6.K121.K121View

        Sub New(ByVal document As K121Document)
            ' Builds a fresh K121Table for the document first, so each view made this way sits
            ' over its own table object rather than a shared one.
            Me.New(New K121Table(document))
        End Sub

        Public Sub New(ByVal mt As K121Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The two parent-row constructors differ only in whether the parent arrives as a row view
        ''' or as a raw table row; both pass the relation to the base unchanged.
        ''' </summary>
        Public Sub New(ByVal parentRow As K121RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K121Table.K121Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' The base hands in table rows; anything that is not a K121Row makes CType throw
            ' InvalidCastException.
            Return New K121RowView(Me, CType(innerRow, K121Table.K121Row))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K121RowView)
            End Get
        End Property

        Public Class K121Table
            Inherits BaseTypes.P6.K121.K121View.K121Table

            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal document As K121Document)
                MyBase.New(document)
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Uses the protected parameterless constructor, so the new table is made without a
                ' document; what it receives from this one is left to InitClone.
                Return InitClone(New K121Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Each child table takes this table as its parent in its constructor. Nothing else
                ' is done with the instances here, so any linking happens inside those
                ' constructors.
                Dim userdataenidberTable As New K121View.USERDATAENIDBERTable(Me)
                Dim userdatzuidberTable As New K121View.USERDATZUIDBERTable(Me)
            End Sub
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Both arguments are ignored: every call yields an unparented view over this
                ' table.
                Return New K121View(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K121Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(K121Row)
                End Get
            End Property

            Public Class K121Row
                Inherits BaseTypes.P6.K121.K121View.K121Table.K121Row

                Public Sub New(ByVal table As K121Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class
        Public Class K121RowView
            Inherits BaseTypes.P6.K121.K121View.K121RowView

            Public Sub New(ByVal container As K121View, ByVal innerRow As K121Table.K121Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
