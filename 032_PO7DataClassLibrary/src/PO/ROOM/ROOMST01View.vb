' Defines the first nested level below ROOM: the ROOMST01 view, table, row and row view, each a
' thin subclass of its BaseTypes counterpart. ROOMTable creates this table as a child, and this
' table creates three children of its own: the deeper ROOMST01ST01Table and the LIST and
' REFCONTEXT tables. CreateView maps a parent from ROOM or from ROOMST01, given as a row view or a
' bare row, to the matching view constructor, and falls back to the base class for anything else.
' Rows come from the table's NewRow and are wrapped by the view's NewRow.
Imports ObroFen.Data

Namespace PO.ROOM
    ''' <summary>
    ''' N3-Struktur von ST01
    ''' - 2016-08-04 - GUI-fähig
    ''' </summary>
    Public Class ROOMST01View
        Inherits BaseTypes.PO.ROOM.ROOMST01View


#Region "Constructors"
        ''' <summary>
        ''' View over a table without a parent row; CreateView's Nothing branch lands here.
        ''' </summary>
        Public Sub New(mt As ROOMST01View.ROOMST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' A parent from the top-level ROOM structure, either as row view here or as bare row
        ''' below.
        ''' </summary>
        Public Sub New(parentRow As ROOMView.ROOMRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As ROOMView.ROOMTable.ROOMRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Parents from this same level allow ROOMST01 to be nested inside itself.
        ''' </summary>
        Public Sub New(parentRow As ROOMST01View.ROOMST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As ROOMST01View.ROOMST01Table.ROOMST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


#End Region

#Region "GUI compatibility"
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                ' Always True, whatever the table holds.
                Return True
            End Get
        End Property
#End Region

#Region "Row indexer"
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast raises InvalidCastException when the inner row is not a ROOMST01Row.
            Return New ROOMST01RowView(Me, DirectCast(innerRow, ROOMST01View.ROOMST01Table.ROOMST01Row))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Names the same class that NewRow above creates.
                Return GetType(ROOMST01RowView)
            End Get
        End Property
#End Region


        ''' <summary>
        ''' N3 Struktur
        ''' </summary>
        Public Class ROOMST01Table
            Inherits BaseTypes.PO.ROOM.ROOMST01View.ROOMST01Table


#Region "Constructors"

            ''' <summary>
            ''' Protected so that a parentless table is created only for Clone or by subclasses.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' ROOMTable.CreateChildTables calls this with itself as parent.
            ''' </summary>
            Public Sub New(parentTable As ROOMView.ROOMTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Erstellt eine neue, unabhängige und leere Tabelle vom gleichen Typ
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function Clone() As ModelTable
                ' InitClone receives the parentless instance, and its result is the clone.
                Return InitClone(New ROOMST01Table())
            End Function
#End Region

#Region "CreateChildTables"
            ''' <summary>
            ''' Children are created in this order, each with Me as parent: the ST01ST01 table from
            ''' the next file, then the LIST and REFCONTEXT tables from the base types.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                Dim st01St01Table As New ROOMST01ST01View.ROOMST01ST01Table(Me)
                Dim listTable As New BaseTypes.PO.ROOM.ROOMST01View.LISTTable(Me)
                Dim refContextTable As New BaseTypes.PO.ROOM.ROOMST01View.REFCONTEXTTable(Me)

            End Sub
#End Region

#Region "CreateView"


            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView

                ' Tested top-down. For example, a ROOMView.ROOMRowView parent skips the Nothing
                ' test and matches the first TypeOf, producing a view from that row and
                ' parentRelation.
                If (parentRow Is Nothing) Then
                    Return New ROOMST01View(Me)

                ElseIf (TypeOf parentRow Is ROOMView.ROOMRowView) Then
                    Return New ROOMST01View(DirectCast(parentRow, ROOMView.ROOMRowView), parentRelation)

                ElseIf (TypeOf parentRow Is ROOMView.ROOMTable.ROOMRow) Then
                    Return New ROOMST01View(DirectCast(parentRow, ROOMView.ROOMTable.ROOMRow), parentRelation)

                ElseIf (TypeOf parentRow Is ROOMST01View.ROOMST01RowView) Then
                    Return New ROOMST01View(DirectCast(parentRow, ROOMST01View.ROOMST01RowView), parentRelation)

                ElseIf (TypeOf parentRow Is ROOMST01View.ROOMST01Table.ROOMST01Row) Then
                    Return New ROOMST01View(DirectCast(parentRow, ROOMST01View.ROOMST01Table.ROOMST01Row), parentRelation)
                Else
                    ' Anything not matched above gets the base class's view, not a ROOMST01View.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function


            ''' <summary>
            ''' Erstellt eine neue IModelDataRow für diesen Tabellentyp
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The row is bound to this table before InitRow processes it.
                Return InitRow(New ROOMST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ROOMST01Row)
                End Get
            End Property
#End Region


#Region "RowClass"

            Public Class ROOMST01Row
                Inherits BaseTypes.PO.ROOM.ROOMST01View.ROOMST01Table.ROOMST01Row

                ''' <summary>
                ''' The typed table is handed to the base constructor, which is how NewRow ties each
                ''' row to its table.
                ''' </summary>
                Public Sub New(table As ROOMST01Table)
                    MyBase.New(table)
                End Sub

            End Class
#End Region

        End Class

#Region "RowView"

        Public Class ROOMST01RowView
            Inherits BaseTypes.PO.ROOM.ROOMST01View.ROOMST01RowView

            ''' <summary>
            ''' The view's NewRow passes Me as container.
            ''' </summary>
            Public Sub New(container As ROOMST01View,
                           innerRow As ROOMST01View.ROOMST01Table.ROOMST01Row)

                MyBase.New(container, innerRow)

            End Sub

        End Class
#End Region

    End Class

End Namespace
