' Provides the typed BV_BETRAEGE view, table, row and row-view classes under RENNETO, and every
' constructor passes straight to the generated base types. The table creates typed rows, builds
' its seven child tables, and picks a view constructor according to the runtime type of the parent
' row. The view wraps each inner table row in a BV_BETRAEGERowView, so RowType on the view and
' RowType on the table name the two sides of that pairing.
Option Strict On
Imports ObroFen.Globale_Konstanten
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections

Namespace P6.RENNETO
    Public Class BV_BETRAEGEView
        Inherits BaseTypes.P6.RENNETO.BV_BETRAEGEView


        ''' <summary>
        ''' Unparented view over the whole table; CreateView uses it when no parent row is given.
        ''' </summary>
        Public Sub New(ByVal mt As BV_BETRAEGETable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent-bound views accept four parent types: a RENNETO row view or row, or a BV_BETRAEGE
        ''' row view or row of its own kind.
        ''' </summary>
        Public Sub New(ByVal parentRow As RENNETOView.RENNETORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As RENNETOView.RENNETOTable.RENNETORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_BETRAEGERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_BETRAEGETable.BV_BETRAEGERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner table row in the typed row view; an inner row of any other class fails
        ''' the cast with an InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_BETRAEGERowView(Me, CType(innerRow, BV_BETRAEGETable.BV_BETRAEGERow))
        End Function

        ''' <summary>
        ''' Names the row-view class that NewRow above produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_BETRAEGERowView)
            End Get
        End Property

        Public Class BV_BETRAEGETable
            Inherits BaseTypes.P6.RENNETO.BV_BETRAEGEView.BV_BETRAEGETable

            ''' <summary>
            ''' Parameterless constructor used by Clone to get an empty table of the same class.
            ''' </summary>
            Protected Sub New()
                MyBase.New()

            End Sub

            Public Sub New(ByVal parentTable As RENNETOView.RENNETOTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Hands a fresh table to InitClone, so the copy keeps this derived type rather
                ' than the base type.
                Return InitClone(New BV_BETRAEGETable)
            End Function

            ''' <summary>
            ''' Builds seven child tables (EW/FW netto, EW/FW brutto, USt rate and EW/FW USt
            ''' amount), passing this table to each constructor as its parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim ewNettoBer As New BaseTypes.P6.RENNETO.BV_BETRAEGEView.EWNETTOBERTable(Me)
                Dim ewBruttoBer As New BaseTypes.P6.RENNETO.BV_BETRAEGEView.EWBRUTTOBERTable(Me)
                Dim fwBruttoBer As New BaseTypes.P6.RENNETO.BV_BETRAEGEView.FWBRUTTOBERTable(Me)
                Dim fwNettoBer As New BaseTypes.P6.RENNETO.BV_BETRAEGEView.FWNETTOBERTable(Me)
                Dim ustSlBer As New BaseTypes.P6.RENNETO.BV_BETRAEGEView.USTSLBERTable(Me)
                Dim ewUstBetragBer As New BaseTypes.P6.RENNETO.BV_BETRAEGEView.EWUSTBETRAGBERTable(Me)
                Dim fwUstBetragBer As New BaseTypes.P6.RENNETO.BV_BETRAEGEView.FWUSTBETRAGBERTable(Me)
            End Sub

            ''' <summary>
            ''' Each type test is tried in order. A parent of Nothing yields an unparented view, and
            ''' any parent type not listed falls through to the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BV_BETRAEGEView(Me)
                ElseIf TypeOf parentRow Is RENNETOView.RENNETORowView Then
                    Return New BV_BETRAEGEView(CType(parentRow, RENNETOView.RENNETORowView), parentRelation)
                ElseIf TypeOf parentRow Is RENNETOView.RENNETOTable.RENNETORow Then
                    Return New BV_BETRAEGEView(CType(parentRow, RENNETOView.RENNETOTable.RENNETORow), parentRelation)
                ElseIf TypeOf parentRow Is BV_BETRAEGERowView Then
                    Return New BV_BETRAEGEView(CType(parentRow, BV_BETRAEGERowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_BETRAEGETable.BV_BETRAEGERow Then
                    Return New BV_BETRAEGEView(CType(parentRow, BV_BETRAEGETable.BV_BETRAEGERow), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function



            ''' <summary>
            ''' Creates the typed row and passes it through InitRow before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New BV_BETRAEGERow(Me))
            End Function


            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Names the table row class that NewRow creates, as the counterpart of the
                    ' view's RowType.
                    Return GetType(BV_BETRAEGERow)
                End Get
            End Property


#Region "Typed row definition"
            ''' <summary>
            ''' Typed table row; the row views wrap it as their inner row.
            ''' </summary>
            Public Class BV_BETRAEGERow
                Inherits BaseTypes.P6.RENNETO.BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow

                Public Sub New(ByVal table As BV_BETRAEGETable)
                    MyBase.New(table)

                End Sub
            End Class
#End Region
        End Class


        ''' <summary>
        ''' Pairs a BV_BETRAEGEView container with one inner BV_BETRAEGERow.
        ''' </summary>
        Public Class BV_BETRAEGERowView
            Inherits BaseTypes.P6.RENNETO.BV_BETRAEGEView.BV_BETRAEGERowView

            Public Sub New(ByVal container As BV_BETRAEGEView, ByVal innerRow As BV_BETRAEGETable.BV_BETRAEGERow)
                MyBase.New(container, innerRow)

            End Sub
        End Class


    End Class
End Namespace
