' Defines the TXBSFOBR root view, its table and its row types. A document builds the view, which
' creates a TXBSFOBRTable. The table's CreateChildTables attaches a group-area table and two
' user-data tables to it. Rows are made by the table's NewRow, and the view wraps them in
' TXBSFOBRRowView objects. Unlike the TAXA child views, CreateView here always returns a root
' view.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.TXBSFOBR
    ''' <summary>
    ''' A (specialized) TXBSFOBRView
    ''' </summary>
    ''' <remarks></remarks>
    Public Class TXBSFOBRView
        Inherits BaseTypes.P6.TXBSFOBR.TXBSFOBRView

#Region "Konstruktoren"

        ''' <summary>
        ''' Creates a new table for the document and chains to the table-based constructor, so each
        ''' call gets its own table.
        ''' </summary>
        Public Sub New(ByVal document As TXBSFOBRDocument)
            Me.New(New TXBSFOBRTable(document))
        End Sub


        Public Sub New(ByVal mt As TXBSFOBRTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent-row overloads for a view scoped under another TXBSFOBR row, either a row view or
        ''' a raw table row.
        ''' </summary>
        Public Sub New(parentRow As TXBSFOBRView.TXBSFOBRRowView, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As TXBSFOBRView.TXBSFOBRTable.TXBSFOBRRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region "Create RowView"

        ''' <summary>
        ''' Constant True, so the view is offered to GUI bindings.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException unless the inner row is a TXBSFOBRRow. Otherwise the
        ''' row is wrapped in a row view bound to this view.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New TXBSFOBRView.TXBSFOBRRowView(Me, CType(innerRow, TXBSFOBRView.TXBSFOBRTable.TXBSFOBRRow))
        End Function

        ''' <summary>
        ''' Names the wrapper class built by NewRow, not the table's row class.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(TXBSFOBRView.TXBSFOBRRowView)
            End Get
        End Property

#End Region ' Create RowView

#Region "TXBSFOBRTable"

        Public Class TXBSFOBRTable
            Inherits BaseTypes.P6.TXBSFOBR.TXBSFOBRView.TXBSFOBRTable

#Region "Konstruktoren"

            Protected Sub New()
                ' Für Klonen und Serialisation nötig
            End Sub

            ''' <summary>
            ''' Root table, whose parent is the document rather than another table.
            ''' </summary>
            Public Sub New(ByVal document As TXBSFOBR.TXBSFOBRDocument)
                MyBase.New(document)
            End Sub

#End Region

#Region "Create Child Tables"

            ''' <summary>
            ''' Each child table receives this table as its parent through its constructor. That
            ''' constructor call is all that happens here, since the locals are not read again.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                ' Gruppenbereichstabelle erzeugen
                Dim grbsberTable As New BV_GRBSBERTable(Me)

                ' Basistabellen für spezielle Eigenschaften erzeugen
                Dim userDatAenIdBerTable As New TXBSFOBRView.USERDATAENIDBERTable(Me)
                ' These two tables are nested in TXBSFOBRView itself, while the group-area table
                ' above is referenced without that prefix.
                Dim userDatZuIdBerTable As New TXBSFOBRView.USERDATZUIDBERTable(Me)
            End Sub

#End Region ' Create Child Tables

#Region "Clone"

            Public Overrides Function Clone() As Data.ModelTable
                ' Builds an empty instance through the protected constructor and returns the
                ' result of the base InitClone.
                Return MyBase.InitClone(New TXBSFOBRView.TXBSFOBRTable)
            End Function

#End Region ' Clone

#Region "Create RowView"

            Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView
                ' Ignores both arguments and always returns a view over this whole table, even
                ' when a parent row is given.
                Return New TXBSFOBRView(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates a row bound to this table and returns it after the base InitRow.
                Return MyBase.InitRow(New TXBSFOBRView.TXBSFOBRTable.TXBSFOBRRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Kept consistent with the class that NewRow creates.
                    Return GetType(TXBSFOBRView.TXBSFOBRTable.TXBSFOBRRow)
                End Get
            End Property

#End Region ' Create RowView

#Region "TXBSFOBRRow"

            Public Class TXBSFOBRRow
                Inherits BaseTypes.P6.TXBSFOBR.TXBSFOBRView.TXBSFOBRTable.TXBSFOBRRow

                Public Sub New(ByVal table As TXBSFOBRView.TXBSFOBRTable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region

        End Class

#End Region ' TXBSFOBRTable

#Region "TXBSFOBRRowView"

        ''' <summary>
        ''' A view on a row of the table DT_TXBSFOBR
        ''' </summary>
        ''' <remarks></remarks>
        Public Class TXBSFOBRRowView
            Inherits BaseTypes.P6.TXBSFOBR.TXBSFOBRView.TXBSFOBRRowView

            Public Sub New(ByVal container As TXBSFOBRView, ByVal innerRow As TXBSFOBRView.TXBSFOBRTable.TXBSFOBRRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region '  RowView

    End Class

End Namespace
