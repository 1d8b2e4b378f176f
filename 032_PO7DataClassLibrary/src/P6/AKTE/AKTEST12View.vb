' Exposes AKTEST12 rows as a GUI-compatible view below the AKTE level. The table's CreateView maps
' the runtime type of the parent row onto one of the view constructors. The view's NewRow turns
' each AKTEST12Row into an AKTEST12RowView. The table constructs its AMTIDTable child and clones
' itself from a parameterless instance.
Option Explicit On
Option Infer Off
Option Strict On
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Extensions

Namespace P6.AKTE
Partial Public Class AKTEST12View
Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST12View
Public Sub New(ByVal mt As AKTEST12Table)

    MyBase.New(mt)

End Sub
''' <summary>
''' These overloads let the view be nested under an AKTE row view or row, or under a row view or row
''' of this type; arguments go to the base unchanged.
''' </summary>
Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)

    MyBase.New(parentRow, relation)

End Sub
Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)

    MyBase.New(parentRow, relation)

End Sub
Public Sub New(ByVal parentRow As AKTEST12RowView, ByVal relation As ModelRelation)

    MyBase.New(parentRow, relation)

End Sub
Public Sub New(ByVal parentRow As AKTEST12Table.AKTEST12Row, ByVal relation As ModelRelation)

    MyBase.New(parentRow, relation)

End Sub
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' If the inner row is not an AKTEST12Row, DirectCast throws InvalidCastException instead of
    ''' returning Nothing.
    ''' </summary>
    Protected Overloads Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKTEST12RowView(Me, DirectCast(innerRow, AKTEST12Table.AKTEST12Row))
    End Function
Public Overrides ReadOnly Property RowType() As System.Type
    Get
        Return GetType(AKTEST12RowView)
    End Get
End Property
    Partial Public Class AKTEST12Table
    Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST12View.AKTEST12Table

    Protected Sub New()

        MyBase.New()

    End Sub
    Public Sub New(ByVal parentTable As AKTEView.AKTETable)

        MyBase.New(parentTable)

    End Sub
        ''' <summary>
        ''' The protected parameterless constructor supplies a table without a parent table, which
        ''' InitClone then receives.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable

            Return InitClone(New AKTEST12Table)

        End Function
        Protected Overrides Sub CreateChildTables()

            ' The child table is constructed with Me, so it belongs to this instance rather than
            ' to a clone made elsewhere.
            Dim amtidTable As New AMTIDTable(Me)

        End Sub
    ''' <summary>
    ''' Tests run in order and the first match decides; Nothing returns a view over this table
    ''' alone, and other parent types are delegated to the base implementation.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
            Return New AKTEST12View(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
            Return New AKTEST12View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
            Return New AKTEST12View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST12RowView Then
            Return New AKTEST12View(DirectCast(parentRow, AKTEST12RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST12Table.AKTEST12Row Then
            Return New AKTEST12View(DirectCast(parentRow, AKTEST12Table.AKTEST12Row), parentRelation)
        Else
            Return MyBase.CreateView(parentRelation, parentRow)
        End If
    End Function
    Public Overrides Function NewRow() As ModelRowBase

        Return InitRow(New AKTEST12Row(Me))

    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(AKTEST12Row)
        End Get
    End Property
        Public Class AKTEST12Row
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST12View.AKTEST12Table.AKTEST12Row

            Public Sub New(ByVal table As AKTEST12Table)

                MyBase.New(table)

            End Sub

        End Class

    End Class
Partial Public Class AKTEST12RowView
Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST12View.AKTEST12RowView
Public Sub New(ByVal container As AKTEST12View, ByVal innerRow As AKTEST12Table.AKTEST12Row)

    MyBase.New(container, innerRow)

End Sub
End Class
End Class
End Namespace
