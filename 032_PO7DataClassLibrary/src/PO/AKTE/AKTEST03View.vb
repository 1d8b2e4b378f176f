' Provides this namespace's subclasses for the generated AKTEST03 base types, so that runtime
' objects are created as the types declared here. AKTEST03Table is built as a child of the AKTE
' table, creates two child tables of its own, and makes AKTEST03Row instances in NewRow. The
' view's NewRow wraps each of those rows in an AKTEST03RowView, which is the type its RowType
' reports. CreateView chooses a view constructor from the parent row's runtime type: none, an AKTE
' row, or an AKTEST03 row, each in row-view or bare form.
Imports ObroFen.Data

Namespace PO.AKTE

    Public Class AKTEST03View
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST03View

        ''' <summary>
        ''' Root view with no parent row, which is what CreateView returns for a Nothing parent.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST03Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' These relation constructors cover every parent-row type that CreateView handles
        ''' explicitly, four in all.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST03RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST03Table.AKTEST03Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Always True here.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' A row from any other table type makes the DirectCast fail with InvalidCastException, so
        ''' only AKTEST03Row instances can be wrapped.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New AKTEST03RowView(Me, DirectCast(innerRow, AKTEST03Table.AKTEST03Row))
        End Function

        ''' <summary>
        ''' Matches the type that NewRow constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST03RowView)
            End Get
        End Property

        Public Class AKTEST03Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST03View.AKTEST03Table

            ''' <summary>
            ''' Gives Clone an empty instance with no parent table for InitClone to fill.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' The AKTE root table passes itself in here from its CreateChildTables.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New AKTEST03Table())
            End Function

            ''' <summary>
            ''' Both child tables are constructed with this table as their parent argument.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim betragidTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST03View.BETRAGIDTable(Me)
                Dim betrageinheitTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST03View.BETRAGEINHEITTable(Me)
            End Sub

            ''' <summary>
            ''' The first matching test decides the constructor. For example, a bare AKTEST03Row
            ''' parent fails the first four tests and is matched by the fifth, selecting the
            ''' AKTEST03Row constructor. All other types are left to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then Return New AKTEST03View(Me)
                If TypeOf (parentRow) Is AKTEView.AKTERowView Then Return New AKTEST03View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
                If TypeOf (parentRow) Is AKTEView.AKTETable.AKTERow Then Return New AKTEST03View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                If TypeOf (parentRow) Is AKTEST03RowView Then Return New AKTEST03View(DirectCast(parentRow, AKTEST03RowView), parentRelation)
                If TypeOf (parentRow) Is AKTEST03Table.AKTEST03Row Then Return New AKTEST03View(DirectCast(parentRow, AKTEST03Table.AKTEST03Row), parentRelation)
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Routes the new AKTEST03Row through InitRow, so the table hands out rows of the type
            ''' that AKTEST03View.NewRow casts to.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKTEST03Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEST03Row)
                End Get
            End Property

            ''' <summary>
            ''' Has nothing but a constructor; the subclass gives rows the type reported by RowType.
            ''' </summary>
            Public Class AKTEST03Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST03View.AKTEST03Table.AKTEST03Row

                Public Sub New(ByVal table As AKTEST03Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class AKTEST03RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST03View.AKTEST03RowView

            ''' <summary>
            ''' Created in AKTEST03View.NewRow for each inner row.
            ''' </summary>
            Public Sub New(ByVal container As AKTEST03View, ByVal innerRow As AKTEST03View.AKTEST03Table.AKTEST03Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

End Namespace
