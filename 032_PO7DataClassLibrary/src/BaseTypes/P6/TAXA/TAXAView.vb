Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Extensions.Excel
Imports ObroFen.Extensions.Text
Imports ObroFen.Extensions.Text.Fixed
Imports ObroFen.Queries.Ado
Imports ObroFen.Queries.Ado.Builder
Imports System.Runtime.InteropServices

Namespace BaseTypes.P6.TAXA

    Partial Public Class TAXAView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Alle Columns deklarieren"

#End Region

#Region "Konstruktoren"

        ''' <summary>
        ''' Every call builds a new TAXATable over the document, so two views made from the same
        ''' document this way never share one table instance.
        ''' </summary>
        Public Sub New(document As TAXADocument)
            ' This hands off to the table overload so that the view name "TAXA" is passed to the
            ' base in only one place for this path.
            Me.New(New TAXATable(document))
        End Sub

        ''' <summary>
        ''' Erzeugt eine View für den gegebenen übergeordneten Table und vereinigt ihn mit der Basisview.
        ''' </summary>
        ''' <param name="mt">Der Table, in dem die View erzeugt wird.</param>
        Public Sub New(mt As TAXATable)
            ' Every constructor passes the same literal "TAXA" to the base. If the name ever
            ' changes, all three MyBase.New calls must change together.
            MyBase.New("TAXA", mt)
        End Sub

        ''' <summary>
        ''' Erzeugt eine View für die gegebene übergeordnete Row und vereinigt ihn mit der Basisview.
        ''' </summary>
        ''' <param name="parentRow">Die Row, in der die View erzeugt wird.</param>
        ''' <param name="relation">Die ParentRelation zwischen DataView und ParentDataRelation</param>
        Public Sub New(parentRow As TAXARowView, relation As ModelRelation)
            ' The parent row and the relation go to the base unchanged. This overload does no
            ' check that the relation fits the parent row.
            MyBase.New("TAXA", parentRow, relation)
        End Sub

        ''' <summary>
        ''' This works like the TAXARowView overload but takes a row straight from TAXATable. The
        ''' base constructor is chosen by the type of the parent row.
        ''' </summary>
        Public Sub New(parentRow As TAXATable.TAXARow, relation As ModelRelation)
            ' This uses the same view name and argument order as the TAXARowView overload. Keep
            ' the two in step.
            MyBase.New("TAXA", parentRow, relation)
        End Sub


#End Region


    End Class
End Namespace
