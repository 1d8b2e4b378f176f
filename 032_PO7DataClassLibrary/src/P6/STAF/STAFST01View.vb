' Defines the STAFST01 child view, table, row and row-view classes, which sit beneath the STAF
' table. The view can be built over its table or under a parent row, which may be a STAF row or
' row view or a STAFST01 row or row view, and the table's CreateView chooses the matching
' constructor from the parent's runtime type. Rows are STAFST01Row objects, and the view wraps
' each in a STAFST01RowView. Whenever the BETRAGBIS column changes, the row view refreshes a
' display string, BETRAGBISHLP, that is derived from that value.
Imports ObroFen.Data.Specialized


Namespace P6.STAF

    Public Class STAFST01View
        Inherits BaseTypes.P6.STAF.STAFST01View


        ''' <summary>
        ''' Used for a view over the whole table; CreateView takes this path when no parent row is
        ''' given.
        ''' </summary>
        Public Sub New(mt As STAFST01View.STAFST01Table)
            MyBase.New(mt)
        End Sub


        Public Sub New(parentRow As STAFView.STAFRowView, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As STAFView.STAFTable.STAFRow, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As STAFST01View.STAFST01RowView, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As STAFST01View.STAFST01Table.STAFST01Row, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
            ' DirectCast fails with InvalidCastException for any row that is not a STAFST01Row.
            Return New STAFST01RowView(Me, DirectCast(innerRow, STAFST01View.STAFST01Table.STAFST01Row))
        End Function


        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(STAFST01RowView)
            End Get
        End Property


        Public Class STAFST01Table
            Inherits BaseTypes.P6.STAF.STAFST01View.STAFST01Table

            Protected Sub New()
            End Sub


            Public Sub New(parentTable As STAFView.STAFTable)
                ' The parent is widened to its base table type before the base constructor
                ' receives it.
                MyBase.New(CType(parentTable, BaseTypes.P6.STAF.STAFView.STAFTable))
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New STAFST01View.STAFST01Table)
            End Function

            Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView
                ' The checks run in order and the first match wins; a parent of any other type
                ' falls through to the base implementation.
                If parentRow Is Nothing Then Return New STAFST01View(Me)
                If TypeOf parentRow Is STAFView.STAFRowView Then Return New STAFST01View(DirectCast(parentRow, STAFView.STAFRowView), parentRelation)
                If TypeOf parentRow Is STAFView.STAFTable.STAFRow Then Return New STAFST01View(DirectCast(parentRow, STAFView.STAFTable.STAFRow), parentRelation)
                If TypeOf parentRow Is STAFST01View.STAFST01RowView Then Return New STAFST01View(DirectCast(parentRow, STAFST01View.STAFST01RowView), parentRelation)
                If TypeOf parentRow Is STAFST01View.STAFST01Table.STAFST01Row Then Return New STAFST01View(DirectCast(parentRow, STAFST01View.STAFST01Table.STAFST01Row), parentRelation)
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New STAFST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(STAFST01Row)
                End Get
            End Property


            Public Class STAFST01Row
                Inherits BaseTypes.P6.STAF.STAFST01View.STAFST01Table.STAFST01Row

                Public Sub New(table As STAFST01Table)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        Public Class STAFST01RowView
            Inherits BaseTypes.P6.STAF.STAFST01View.STAFST01RowView

            Public Sub New(container As STAFST01View, innerRow As STAFST01View.STAFST01Table.STAFST01Row)
                MyBase.New(container, innerRow)
            End Sub

            ''' <summary>
            ''' Display text for BETRAGBIS, rebuilt only in OnPropertyChanged; until that column
            ''' first changes it stays empty.
            ''' </summary>
            Public _BETRAGBISHLP As String = String.Empty
            ''' <summary>
            ''' Last BETRAGBIS value other than -1, kept so that a later -1 can be shown relative to
            ''' it; it is 0 until a real value arrives.
            ''' </summary>
            Dim temp As Decimal
            Public ReadOnly Property BETRAGBISHLP As String
                Get
                    Return _BETRAGBISHLP
                End Get
            End Property

            Protected Overrides Sub OnPropertyChanged(e As Data.ComponentModel.PropertyChangedEventArgs)

                ' Only changes to BETRAGBIS touch the helper text; notifications for other columns
                ' pass straight to the base.
                If e.Column Is CType(View, STAFST01View)._STAFST01_BETRAGBISColumn Then
                    ' Example: setting 500 gives "500" and stores 500 in temp; setting -1 next
                    ' gives "> 500". If -1 comes first, the text is "> 0".
                    If STAFST01_BETRAGBIS <> -1 Then
                        temp = STAFST01_BETRAGBIS
                        _BETRAGBISHLP = temp
                    Else
                        _BETRAGBISHLP = "> " & temp
                    End If

                End If

                ' The helper is updated before the base call, so anything that runs inside the
                ' base notification already sees the new BETRAGBISHLP.
                MyBase.OnPropertyChanged(e)
            End Sub

            Public lst As New List(Of String)

        End Class
    End Class


End Namespace
