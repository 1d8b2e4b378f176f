' Provides the typed view, table, row and row-view classes for the second nesting level under
' ROOM, directly below ROOMST01. ROOMST01Table creates a ROOMST01ST01Table as one of its children,
' and that table in turn creates a single REFID child table. CreateView chooses a view constructor
' from the runtime type of the parent row. It accepts rows from ROOMST01 or from this level
' itself, so the level can repeat within itself. The view's NewRow wraps each typed inner row in a
' ROOMST01ST01RowView, and RowType on both view and table reports the class actually produced.
Imports ObroFen.Data

Namespace PO.ROOM
    ''' <summary>
    ''' Struktur von ST01 unter ST01
    ''' - 2016-08-04 - GUI-fähig
    ''' </summary>
    Public Class ROOMST01ST01View
        Inherits BaseTypes.PO.ROOM.ROOMST01ST01View


#Region "Constructors"
        ''' <summary>
        ''' Unparented view over a table; used by CreateView when parentRow is Nothing.
        ''' </summary>
        Public Sub New(mt As ROOMST01ST01View.ROOMST01ST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent taken from the level above as a row view; the relation is passed along unchanged.
        ''' </summary>
        Public Sub New(parentRow As ROOMST01View.ROOMST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As ROOMST01View.ROOMST01Table.ROOMST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' A parent from this same level lets one ROOMST01ST01 view hang below another.
        ''' </summary>
        Public Sub New(parentRow As ROOMST01ST01View.ROOMST01ST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As ROOMST01ST01View.ROOMST01ST01Table.ROOMST01ST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


#End Region

#Region "GUI compatibility"
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                ' Constant, not computed from the data.
                Return True
            End Get
        End Property
#End Region

#Region "Row indexer"
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast raises InvalidCastException if the inner row is not a ROOMST01ST01Row, so
            ' the view can wrap only rows made by the typed table.
            Return New ROOMST01ST01RowView(Me, DirectCast(innerRow, ROOMST01ST01View.ROOMST01ST01Table.ROOMST01ST01Row))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Has to match the class constructed in NewRow above.
                Return GetType(ROOMST01ST01RowView)
            End Get
        End Property
#End Region


        ''' <summary>
        ''' Typed Table von ST01
        ''' </summary>
        Public Class ROOMST01ST01Table
            Inherits BaseTypes.PO.ROOM.ROOMST01ST01View.ROOMST01ST01Table

#Region "Constructors"

            ''' <summary>
            ''' Protected so that Clone can create an instance with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Called from ROOMST01Table.CreateChildTables with that table as parent.
            ''' </summary>
            Public Sub New(parentTable As ROOMST01View.ROOMST01Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Erstellt eine neue, unabhängige und leere Tabelle vom gleichen Typ
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function Clone() As ModelTable
                ' The parentless instance passes through InitClone, whose return value is handed
                ' back.
                Return InitClone(New ROOMST01ST01Table())
            End Function
#End Region

#Region "CreateChildTables"
            ''' <summary>
            ''' The only child is the REFID table from the base types, linked here through the Me
            ''' constructor argument.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                Dim refIdTable As New BaseTypes.PO.ROOM.ROOMST01ST01View.REFIDTable(Me)

            End Sub
#End Region

#Region "CreateView"


            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView

                ' Conditions are checked in order. A ROOMST01View.ROOMST01Row parent, for
                ' instance, fails the first two tests and matches the third, producing a view
                ' built from that row and parentRelation.
                If (parentRow Is Nothing) Then
                    Return New ROOMST01ST01View(Me)

                ElseIf (TypeOf parentRow Is ROOMST01View.ROOMST01RowView) Then
                    Return New ROOMST01ST01View(DirectCast(parentRow, ROOMST01View.ROOMST01RowView), parentRelation)

                ElseIf (TypeOf parentRow Is ROOMST01View.ROOMST01Table.ROOMST01Row) Then
                    Return New ROOMST01ST01View(DirectCast(parentRow, ROOMST01View.ROOMST01Table.ROOMST01Row), parentRelation)

                ElseIf (TypeOf parentRow Is ROOMST01ST01View.ROOMST01ST01RowView) Then
                    Return New ROOMST01ST01View(DirectCast(parentRow, ROOMST01ST01View.ROOMST01ST01RowView), parentRelation)

                ElseIf (TypeOf parentRow Is ROOMST01ST01View.ROOMST01ST01Table.ROOMST01ST01Row) Then
                    Return New ROOMST01ST01View(DirectCast(parentRow, ROOMST01ST01View.ROOMST01ST01Table.ROOMST01ST01Row), parentRelation)
                Else
                    ' Parent rows of any other type are left to the base class, so the returned
                    ' view need not be a ROOMST01ST01View.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function


            ''' <summary>
            ''' Erstellt eine neue IModelDataRow für diesen Tabellentyp
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The row is constructed against this table, then finished by InitRow.
                Return InitRow(New ROOMST01ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Kept in step with the row class NewRow builds.
                    Return GetType(ROOMST01ST01Row)
                End Get
            End Property

#End Region

#Region "RowClass"

            Public Class ROOMST01ST01Row
                Inherits BaseTypes.PO.ROOM.ROOMST01ST01View.ROOMST01ST01Table.ROOMST01ST01Row

                ''' <summary>
                ''' The owning table reaches the base row constructor unchanged.
                ''' </summary>
                Public Sub New(table As ROOMST01ST01Table)
                    MyBase.New(table)
                End Sub

            End Class
#End Region

        End Class

#Region "RowView"

        Public Class ROOMST01ST01RowView
            Inherits BaseTypes.PO.ROOM.ROOMST01ST01View.ROOMST01ST01RowView


            ''' <summary>
            ''' Called by the view's NewRow with the view itself as container.
            ''' </summary>
            Public Sub New(container As ROOMST01ST01View,
                           innerRow As ROOMST01ST01View.ROOMST01ST01Table.ROOMST01ST01Row)

                MyBase.New(container, innerRow)

            End Sub

        End Class
#End Region

    End Class
End Namespace
