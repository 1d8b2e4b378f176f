' Typed view, table, row and row-view classes for LISTST01, layered over the base types, with two
' additions on the row view. The table creates its LFLDPKEY child table and picks a view
' constructor based on the runtime type of the parent row. The row view exposes the XML colour
' definition in LISTST01_FIELDCOLORDEF as an editable table through a ColorDefHelper that it
' creates lazily. It also builds a display string from the first non-empty caption-like field.
' Rows made by the table are LISTST01Row, and the view's NewRow wraps each one in a
' LISTST01RowView.
Imports ObroFen.Data
Imports System.ComponentModel

Namespace PS.LIST

    Public Class LISTST01View
        Inherits BaseTypes.PS.LIST.LISTST01View

        Public Sub New(ByVal mt As LISTST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Each parent overload casts to its base type so the base constructor with the matching
        ''' signature runs.
        ''' </summary>
        Public Sub New(ByVal parentRow As LISTView.LISTRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PS.LIST.LISTView.LISTRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As LISTView.LISTTable.LISTRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PS.LIST.LISTView.LISTTable.LISTRow), relation)
        End Sub

        Public Sub New(ByVal parentRow As LISTST01View.LISTST01RowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PS.LIST.LISTST01View.LISTST01RowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As LISTST01View.LISTST01Table.LISTST01Row, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PS.LIST.LISTST01View.LISTST01Table.LISTST01Row), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException if the inner row is not a LISTST01Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New LISTST01RowView(Me, CType(innerRow, LISTST01Table.LISTST01Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LISTST01RowView)
            End Get
        End Property

        Public Class LISTST01Table
            Inherits BaseTypes.PS.LIST.LISTST01View.LISTST01Table

            ''' <summary>
            ''' Empty instance used only through Clone and InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As LISTView.LISTTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New LISTST01Table)
            End Function

            ''' <summary>
            ''' Constructs the LFLDPKEY child table with this table as its parent. Any linkage is
            ''' made by that constructor.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                Dim t1 = New BaseTypes.PS.LIST.LISTST01View.LFLDPKEYTable(Me)

            End Sub

            ''' <summary>
            ''' Dispatches on the runtime type of the parent. Nothing gives an unparented view. LIST
            ''' and LISTST01 parents, each as a row view or a raw row, get the matching constructor
            ''' together with the relation. Any other type falls through to the base class. For
            ''' example, a LISTRowView parent uses the overload that takes a LISTRowView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New LISTST01View(Me)
                ElseIf TypeOf parentRow Is LISTView.LISTRowView Then
                    Return New LISTST01View(CType(parentRow, LISTView.LISTRowView), parentRelation)
                ElseIf TypeOf parentRow Is LISTView.LISTTable.LISTRow Then
                    Return New LISTST01View(CType(parentRow, LISTView.LISTTable.LISTRow), parentRelation)
                ElseIf TypeOf parentRow Is LISTST01View.LISTST01RowView Then
                    Return New LISTST01View(CType(parentRow, LISTST01View.LISTST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is LISTST01View.LISTST01Table.LISTST01Row Then
                    Return New LISTST01View(CType(parentRow, LISTST01View.LISTST01Table.LISTST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates the derived row type that the view's NewRow cast expects.
                Return InitRow(New LISTST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(LISTST01Row)
                End Get
            End Property

            Public Class LISTST01Row
                Inherits BaseTypes.PS.LIST.LISTST01View.LISTST01Table.LISTST01Row

                Public Sub New(ByVal table As LISTST01Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        Public Class LISTST01RowView
            Inherits BaseTypes.PS.LIST.LISTST01View.LISTST01RowView

            Public Sub New(ByVal container As LISTST01View, ByVal innerRow As LISTST01Table.LISTST01Row)
                MyBase.New(container, innerRow)
            End Sub

            ''' <summary>
            ''' Created on first access and kept for the lifetime of this row view, so repeated
            ''' reads return the same cached table.
            ''' </summary>
            Private _fieldColorHelper As ColorDefHelper
            Public ReadOnly Property FIELDCOLORDEFTable As ModelTable
                Get
                    If _fieldColorHelper Is Nothing Then _
                        _fieldColorHelper = New ColorDefHelper(Me, "LISTST01_FIELDCOLORDEF")
                    ' Returns Nothing while the colour-definition column is empty. A later read
                    ' parses again once the column has a value.
                    Return _fieldColorHelper.GetTable
                End Get
            End Property

            ''' <summary>
            ''' Tries the caption first, then the header caption, then the column name. For example,
            ''' with an empty caption and the header caption "Total", the result is "Total".
            ''' </summary>
            Public Overrides Function ToString() As String
                If Not String.IsNullOrEmpty(LISTST01_CAPTION) Then Return LISTST01_CAPTION
                If Not String.IsNullOrEmpty(LISTST01_HEADERCAPTION) Then Return LISTST01_HEADERCAPTION
                If Not String.IsNullOrEmpty(LISTST01_COLNAME) Then Return LISTST01_COLNAME
                Return MyBase.ToString()
            End Function

        End Class

    End Class
End Namespace
