' Defines the top-level RELAFAML structure as a typed view, table, row and row view, each
' subclassing its BaseTypes counterpart. Building a view from a RELAFAMLDocument first creates a
' new RELAFAMLTable for that document. That table's CreateChildTables then attaches five child
' tables, among them the RELAFAMLST01Table of the nested level. The table's CreateView always
' returns a fresh view over itself, and the view's NewRow wraps each inner row in a
' RELAFAMLRowView.
Imports ObroFen.Data


Namespace PO.RELAFAML
    ''' <summary>
    ''' Struktur von RELAFAML
    ''' - 2016-08-04 - GUI-fähig
    ''' </summary>
    Public Class RELAFAMLView
        Inherits BaseTypes.PO.RELAFAML.RELAFAMLView

#Region "Constructors"
        ''' <summary>
        ''' Chains to the table constructor, so every view built from a document gets its own new
        ''' RELAFAMLTable instead of sharing one.
        ''' </summary>
        Public Sub New(document As RELAFAMLDocument)
            Me.New(New RELAFAMLTable(document))
        End Sub

        Public Sub New(mt As RELAFAMLTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The parent-row overloads hand the row and relation unchanged to the base constructor.
        ''' </summary>
        Public Sub New(parentRow As RELAFAMLRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As RELAFAMLTable.RELAFAMLRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region "GUI compatibility"
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                ' Fixed value, independent of the table's contents.
                Return True
            End Get
        End Property
#End Region

#Region "Row indexer"
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast raises InvalidCastException when the inner row is not a RELAFAMLRow.
            Return New RELAFAMLRowView(Me, DirectCast(innerRow, RELAFAMLTable.RELAFAMLRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(RELAFAMLRowView)
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Struktur von RELAFAML
        ''' </summary>
        Public Class RELAFAMLTable
            Inherits BaseTypes.PO.RELAFAML.RELAFAMLView.RELAFAMLTable


#Region "Constructors"

            ''' <summary>
            ''' Protected so that Clone can create an instance that is not bound to a document.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Binds the table to its document; the view's document constructor is one caller.
            ''' </summary>
            Public Sub New(document As RELAFAMLDocument)
                MyBase.New(document)
            End Sub

            ''' <summary>
            ''' Erstellt eine neue, unabhängige und leere Tabelle vom gleichen Typ
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function Clone() As ModelTable
                ' InitClone receives the unbound instance, and its result is returned.
                Return InitClone(New RELAFAMLTable())
            End Function
#End Region

#Region "CreateChildTables"
            ''' <summary>
            ''' Child tables are created in this order, each with Me as parent: the nested ST01
            ''' table, two user-data tables from ObroFen.Data.Specialized, then the CONTEXT and
            ''' LISTPKEY tables from the base types.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                ' create new tables
                Dim st01Table As New RELAFAMLST01View.RELAFAMLST01Table(Me)
                Dim enidberTable As New ObroFen.Data.Specialized.USERDATAENIDBERView.USERDATAENIDBERTable(Me)
                Dim zuidberTable As New ObroFen.Data.Specialized.USERDATZUIDBERView.USERDATZUIDBERTable(Me)
                Dim contextTable As New BaseTypes.PO.RELAFAML.RELAFAMLView.CONTEXTTable(Me)
                Dim listPkeyTable As New BaseTypes.PO.RELAFAML.RELAFAMLView.LISTPKEYTable(Me)

            End Sub
#End Region

#Region "CreateView"

            ''' <summary>
            ''' Erstellt eine neue und unabhängige dataview basierend auf dieser Tabelle
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' Both arguments are ignored, so any parent row or relation still yields an
                ' unparented view over this table. The nested tables' CreateView methods dispatch
                ' on parentRow instead.
                Return New RELAFAMLView(Me)
            End Function

            ''' <summary>
            ''' Erstellt eine neue IModelDataRow für diesen Tabellentyp
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The row is bound to this table before InitRow processes it.
                Return InitRow(New RELAFAMLRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(RELAFAMLRow)
                End Get
            End Property
#End Region

#Region "RowClass"

            Public Class RELAFAMLRow
                Inherits BaseTypes.PO.RELAFAML.RELAFAMLView.RELAFAMLTable.RELAFAMLRow

#Region "Constructor"
                ''' <summary>
                ''' The typed owning table is passed to the base row constructor.
                ''' </summary>
                Public Sub New(table As RELAFAMLTable)
                    MyBase.New(table)
                End Sub
#End Region

            End Class
#End Region

        End Class

#Region "RowView"

        Public Class RELAFAMLRowView
            Inherits BaseTypes.PO.RELAFAML.RELAFAMLView.RELAFAMLRowView

            ''' <summary>
            ''' Created by the view's NewRow, which passes itself as container.
            ''' </summary>
            Public Sub New(container As RELAFAMLView, innerRow As RELAFAMLTable.RELAFAMLRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class
#End Region

    End Class


End Namespace
