' Provides the GUI-facing view, table and row types for the LFLDST01 detail rows of an LFLD entry,
' each deriving from its BaseTypes counterpart and mostly handing construction to it. The table
' creates rows and picks the view constructor from the runtime type of the parent row, and the
' view wraps each inner row in an LFLDST01RowView. When the field or value expression of a loaded
' row changes, the row view asks its parent LFLDRowView to rebuild its parameter list, because
' those expressions can reference preprocess identifiers.
Imports ObroFen.ComponentModel
Imports ObroFen.Data

Namespace PS.LFLD
Public Class LFLDST01View
    Inherits BaseTypes.PS.LFLD.LFLDST01View

#Region "Construction"
    ''' <summary>
    ''' A view over the whole table, with no parent row; CreateView uses it when it is given no
    ''' parent row.
    ''' </summary>
    Public Sub New(ByVal mt As LFLDST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads scope the view to a parent given as an LFLD row view, an LFLD
    ''' table row, or an LFLDST01 row or row view, each paired with the relation that links parent
    ''' and child.
    ''' </summary>
    Public Sub New(ByVal parentRow As LFLDView.LFLDRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LFLDView.LFLDTable.LFLDRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LFLDST01RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LFLDST01Table.LFLDST01Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Each inner row must be an LFLDST01Row; DirectCast throws for any other row type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New LFLDST01RowView(Me, DirectCast(innerRow, LFLDST01Table.LFLDST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(LFLDST01RowView)
        End Get
    End Property

#Region "Table"
    Public Class LFLDST01Table
        Inherits BaseTypes.PS.LFLD.LFLDST01View.LFLDST01Table

        ''' <summary>
        ''' Only Clone calls this, and it hands the bare instance to InitClone.
        ''' </summary>
        Protected Sub New()
            'nur für Clone
        End Sub

        Public Sub New(ByVal parentTable As LFLDView.LFLDTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return InitClone(New LFLDST01Table())
        End Function

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' The If chain maps the parent row's runtime type to the matching constructor. A
            ' missing parent gives a view of the whole table, and any other type falls through to
            ' the base implementation.
            If parentRow Is Nothing Then
                Return New LFLDST01View(Me)
            ElseIf TypeOf parentRow Is LFLDView.LFLDRowView Then
                Return New LFLDST01View(CType(parentRow, LFLDView.LFLDRowView), parentRelation)
            ElseIf TypeOf parentRow Is LFLDView.LFLDTable.LFLDRow Then
                Return New LFLDST01View(CType(parentRow, LFLDView.LFLDTable.LFLDRow), parentRelation)
            ElseIf TypeOf parentRow Is LFLDST01RowView Then
                Return New LFLDST01View(CType(parentRow, LFLDST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is LFLDST01Table.LFLDST01Row Then
                Return New LFLDST01View(CType(parentRow, LFLDST01Table.LFLDST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New LFLDST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LFLDST01Row)
            End Get
        End Property

#Region "LFLDST01Row"
        Public Class LFLDST01Row
            Inherits BaseTypes.PS.LFLD.LFLDST01View.LFLDST01Table.LFLDST01Row

            Public Sub New(ByVal table As LFLDST01Table)
                MyBase.New(table)
            End Sub
        End Class
#End Region
    End Class
#End Region

#Region "Row View"
    Public Class LFLDST01RowView
        Inherits BaseTypes.PS.LFLD.LFLDST01View.LFLDST01RowView

        Public Sub New(ByVal container As LFLDST01View, ByVal innerRow As LFLDST01Table.LFLDST01Row)
            MyBase.New(container, innerRow)
        End Sub

#Region "call updates"
        ''' <summary>
        ''' if any of the relevant properties change, update LFLD Parameter rows
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(ByVal e As ObroFen.Data.ComponentModel.PropertyChangedEventArgs)
            '  Wenn Expression (Col 1 und 2) verändert wird, muss die Liste 
            '  der verfügbaren LFLD-Parameter aktualisiert werden und eventl. Zeilen angelegt bzw. wieder entfernt werden.
            Dim currLFLDST01View As LFLDST01View = Me.View

            ' Changes are ignored until the container has loaded, so values set while loading do
            ' not rebuild the parent's parameter list.
            If Me.Container.IsLoaded Then
                ' Only the two expression columns matter, because the parent's UpdateLFldParameter
                ' scans exactly these columns of every detail row, along with the parent's own
                ' expression columns.
                If e.Column Is currLFLDST01View._LFLDST01_FIELDEXPRESSIONColumn _
                        OrElse e.Column Is currLFLDST01View._LFLDST01_VALUEEXPRESSIONColumn Then
                    ' A row with no parent row view has no parameter list to update.
                    If Me.ParentRowView IsNot Nothing Then
                        CType(MyBase.ParentRowView, LFLDView.LFLDRowView).UpdateLFldParameter()
                    End If
                End If
            End If

            currLFLDST01View = Nothing
            ' The base handler runs after the parameter update in every case, including changes to
            ' other columns.
            MyBase.OnPropertyChanged(e)
        End Sub

#End Region

    End Class

#End Region

End Class
End Namespace
