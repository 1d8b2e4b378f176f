' Supplies the concrete view, table, row and row-view classes for the ST01 level nested under
' RELAFAML, each a thin subclass of the matching BaseTypes class. The table hangs below a
' RELAFAMLTable, builds one child table of its own, and acts as the factory. NewRow produces typed
' rows, and CreateView picks a view constructor from the runtime type of the parent row. The view
' wraps each inner table row in a RELAFAMLST01RowView. CreateView also accepts rows of this same
' level as parents, so a view of this type can sit beneath a row of its own kind.
Imports ObroFen.Data

Namespace PO.RELAFAML
    ''' <summary>
    ''' Struktur von ST01
    ''' - 2016-08-04 - GUI-fähig
    ''' </summary>
    Public Class RELAFAMLST01View
        Inherits BaseTypes.PO.RELAFAML.RELAFAMLST01View

#Region "Constructors"
        ''' <summary>
        ''' Builds an unparented view directly over a table; CreateView takes this path when
        ''' parentRow is Nothing.
        ''' </summary>
        Public Sub New(mt As RELAFAMLST01View.RELAFAMLST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The parent-row overloads differ only in the static type of the parent, so each
        ''' CreateView branch can pass its downcast row straight through together with the relation.
        ''' </summary>
        Public Sub New(parentRow As RELAFAMLView.RELAFAMLRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As RELAFAMLView.RELAFAMLTable.RELAFAMLRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepting this level's own row view and row as parent is what lets the structure nest
        ''' inside itself.
        ''' </summary>
        Public Sub New(parentRow As RELAFAMLST01View.RELAFAMLST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As RELAFAMLST01View.RELAFAMLST01Table.RELAFAMLST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


#End Region

#Region "GUI compatibility"
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                ' Fixed value, not derived from the table, rows or relation.
                Return True
            End Get
        End Property
#End Region

#Region "Row indexer"
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast raises InvalidCastException for any inner row that is not a
            ' RELAFAMLST01Row, so only rows from the typed table's NewRow can be wrapped here.
            Return New RELAFAMLST01RowView(Me, DirectCast(innerRow, RELAFAMLST01View.RELAFAMLST01Table.RELAFAMLST01Row))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Must name the class that NewRow above constructs, so callers that inspect
                ' RowType see the type they actually receive.
                Return GetType(RELAFAMLST01RowView)
            End Get
        End Property
#End Region


        ''' <summary>
        ''' N3 Struktur
        ''' </summary>
        Public Class RELAFAMLST01Table
            Inherits BaseTypes.PO.RELAFAML.RELAFAMLST01View.RELAFAMLST01Table


#Region "Constructors"

            ''' <summary>
            ''' Protected so that an instance without a parent table is created only through Clone
            ''' or subclasses.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Attaches this table below a RELAFAMLTable; RELAFAMLTable.CreateChildTables calls
            ''' this with Me.
            ''' </summary>
            Public Sub New(parentTable As RELAFAMLView.RELAFAMLTable)
                MyBase.New(parentTable)
            End Sub


            ''' <summary>
            ''' Erstellt eine neue, unabhängige und leere Tabelle vom gleichen Typ
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function Clone() As ModelTable
                ' The bare instance from the protected constructor goes through InitClone, and
                ' InitClone's result is what callers get.
                Return InitClone(New RELAFAMLST01Table())
            End Function
#End Region

#Region "CreateChildTables"
            ''' <summary>
            ''' The single RELAID child table is tied to this one only through the Me passed to its
            ''' constructor.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                ' create new table
                Dim relaIdTable As New RELAIDTable(Me)

            End Sub
#End Region

#Region "CreateView"

            Public Overrides Function CreateView(parentRelation As ModelRelation,
                                                 parentRow As ModelRowBase) As ModelView

                ' Branches are tested top-down. For example, a RELAFAMLView.RELAFAMLRowView fails
                ' the Nothing test, matches the next TypeOf, and yields a view built from that row
                ' and parentRelation.
                If (parentRow Is Nothing) Then
                    Return New RELAFAMLST01View(Me)

                ElseIf (TypeOf parentRow Is RELAFAMLView.RELAFAMLRowView) Then
                    Return New RELAFAMLST01View(DirectCast(parentRow, RELAFAMLView.RELAFAMLRowView), parentRelation)

                ElseIf (TypeOf parentRow Is RELAFAMLView.RELAFAMLTable.RELAFAMLRow) Then
                    Return New RELAFAMLST01View(DirectCast(parentRow, RELAFAMLView.RELAFAMLTable.RELAFAMLRow), parentRelation)

                ElseIf (TypeOf parentRow Is RELAFAMLST01View.RELAFAMLST01RowView) Then
                    Return New RELAFAMLST01View(DirectCast(parentRow, RELAFAMLST01View.RELAFAMLST01RowView), parentRelation)

                ElseIf (TypeOf parentRow Is RELAFAMLST01View.RELAFAMLST01Table.RELAFAMLST01Row) Then
                    Return New RELAFAMLST01View(DirectCast(parentRow, RELAFAMLST01View.RELAFAMLST01Table.RELAFAMLST01Row), parentRelation)
                Else
                    ' Any parent row matching none of the four known types gets whatever the base
                    ' implementation returns, not a RELAFAMLST01View built here.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Erstellt eine neue IModelDataRow für diesen Tabellentyp
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The row is bound to this table before InitRow sees it, and InitRow's result is
                ' returned.
                Return InitRow(New RELAFAMLST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(RELAFAMLST01Row)
                End Get
            End Property
#End Region

#Region "RowClass"

            Public Class RELAFAMLST01Row
                Inherits BaseTypes.PO.RELAFAML.RELAFAMLST01View.RELAFAMLST01Table.RELAFAMLST01Row

#Region "Constructor"
                ''' <summary>
                ''' The owning table is the only argument, and this is how NewRow binds each row to
                ''' its table.
                ''' </summary>
                Public Sub New(table As RELAFAMLST01View.RELAFAMLST01Table)
                    MyBase.New(table)
                End Sub
#End Region

            End Class
#End Region

        End Class

#Region "RowView"

        Public Class RELAFAMLST01RowView
            Inherits BaseTypes.PO.RELAFAML.RELAFAMLST01View.RELAFAMLST01RowView

#Region "Constructor"

            ''' <summary>
            ''' The view's NewRow is the caller, passing Me as container together with the typed
            ''' inner row.
            ''' </summary>
            Public Sub New(container As RELAFAMLST01View,
                            innerRow As RELAFAMLST01View.RELAFAMLST01Table.RELAFAMLST01Row)

                MyBase.New(container, innerRow)

            End Sub

#End Region


        End Class
#End Region

    End Class
End Namespace
