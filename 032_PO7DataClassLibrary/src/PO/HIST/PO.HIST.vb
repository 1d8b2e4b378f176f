' Supplies the GUI-ready classes for the PO.HIST model document. The document builds its main row
' container as a HISTView over a new HISTTable, and that table builds its child tables, including
' the HISTST01 table. HISTST01 views can sit below either a HIST row or another HISTST01 row.
' Views wrap each inner table row in the matching row view through NewRow. The HIST row view reads
' the target context and key out of the XML held in HIST_PKEY on first access and keeps them.
Imports System
Imports System.ComponentModel

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Helpers
Imports ObroFen.Data.Specialized
Imports ObroFen.BusinessLogic

Imports PO7Classes
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Windows
Imports namespace_helper

Namespace PO.HIST

    ''' <summary>
    ''' Ties this class to the model-document key PO.HIST; it reports itself GUI-compatible and
    ''' exposes the dispatcher it captured when constructed.
    ''' </summary>
    <ObroFen.ComponentModel.ModelDocument("PO.HIST")>
    Public Class HISTDocument

        Inherits BaseTypes.PO.HIST.HISTDocument
        Implements Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' The metadata environment is handed this document instance, so each document gets its own
        ''' environment.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As Specialized.Interfaces.IDataEnvironment
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' Each call builds a new HISTTable for this document and wraps it in a HISTView, so no
        ''' table is reused between calls.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New PO.HIST.HISTView(Me)
        End Function

        ''' <summary>
        ''' Read-only auto-property: only the constructor can assign it, so the value stays fixed
        ''' for the document's lifetime.
        ''' </summary>
        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements Specialized.Interfaces.IGUIDataEnvironment.Dispatcher

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Public Sub New()
            ' Taken once from ModelDocument.GetDispatcher; whatever that call returns later does
            ' not reach this document.
            Dispatcher = ModelDocument.GetDispatcher()

        End Sub
    End Class

    Public Class HISTView
        Inherits BaseTypes.PO.HIST.HISTView

        ''' <summary>
        ''' MyClass.New forces this class's own HISTTable overload, so the view wraps a table
        ''' created for the given document.
        ''' </summary>
        Public Sub New(document As HISTDocument)
            MyClass.New(New HISTTable(document))
        End Sub

        Public Sub New(mt As HISTTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' This overload and the next let a view hang below either a row view or a raw table row
        ''' through the given relation.
        ''' </summary>
        Public Sub New(parentRow As HISTRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As HISTTable.HISTRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException if the inner row is not a HISTRow; the row view made
        ''' here must match RowType below.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New HISTRowView(Me, CType(innerRow, HISTTable.HISTRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(HISTRowView)
            End Get
        End Property

        Public Class HISTTable
            Inherits BaseTypes.PO.HIST.HISTView.HISTTable

            ''' <summary>
            ''' Protected and empty: Clone uses it to get a blank table for InitClone without
            ''' needing a document.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(document As HISTDocument)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New HISTTable)
            End Function

            ''' <summary>
            ''' Each line builds one child table with this table as its parent; the instances are
            ''' only held in locals, so the constructor call with Me is the whole effect of each
            ''' line.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim st01Table As New HISTST01View.HISTST01Table(Me)
                Dim st02Table As New HISTST02View.HISTST02Table(Me)
                Dim userDataZuidberTable As New HISTView.USERDATZUIDBERTable(Me)
                Dim userDataEnidberTable As New HISTView.USERDATAENIDBERTable(Me)
                Dim refContextTable As New BaseTypes.PO.HIST.HISTView.REFCONTEXTTable(Me)
                Dim refIdTable As New BaseTypes.PO.HIST.HISTView.REFIDTable(Me)
                Dim creationUserIdTable As New BaseTypes.PO.HIST.HISTView.CREATIONUSERIDTable(Me)
            End Sub

            ''' <summary>
            ''' Both arguments are ignored: any parent yields a new HISTView over this same table,
            ''' unlike HISTST01Table.CreateView, which chooses by parent type.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New HISTView(Me)
            End Function

            ''' <summary>
            ''' The new HISTRow is bound to this table and passed through InitRow before it is
            ''' returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New HISTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(HISTRow)
                End Get
            End Property

            Public Class HISTRow
                Inherits BaseTypes.PO.HIST.HISTView.HISTTable.HISTRow

                Public Sub New(table As HISTTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class HISTRowView
            Inherits BaseTypes.PO.HIST.HISTView.HISTRowView

            ''' <summary>
            ''' Filled together with _targetPKey by DecodePKey; Nothing or empty means not decoded
            ''' yet.
            ''' </summary>
            Private _targetContext As String
            Private _targetPKey As String

            Public Sub New(container As HISTView, innerRow As HISTTable.HISTRow)
                MyBase.New(container, innerRow)
            End Sub

            ''' <summary>
            ''' The XML is parsed only while the cached value is Nothing or empty, so an empty C
            ''' element makes every read parse HIST_PKEY again. Once set, the value is not refreshed
            ''' if HIST_PKEY changes later.
            ''' </summary>
            Public ReadOnly Property TargetContext() As String
                Get
                    If String.IsNullOrEmpty(_targetContext) Then
                        DecodePKey()
                    End If
                    Return _targetContext
                End Get
            End Property

            ''' <summary>
            ''' Same lazy rule as TargetContext, but checked against _targetPKey alone; one
            ''' DecodePKey call fills both fields.
            ''' </summary>
            Public ReadOnly Property TargetPKey() As String
                Get
                    If String.IsNullOrEmpty(_targetPKey) Then
                        DecodePKey()
                    End If
                    Return _targetPKey
                End Get
            End Property

            ''' <summary>
            ''' Takes the inner text of the first C element and the first K element found anywhere
            ''' in the XML. For example,
            ''' &lt;P&gt;&lt;C&gt;ABC&lt;/C&gt;&lt;K&gt;17&lt;/K&gt;&lt;/P&gt; gives TargetContext
            ''' ABC and TargetPKey 17.
            ''' </summary>
            Private Sub DecodePKey()
                Dim xdoc As New XmlDocument
                ' LoadXml throws XmlException when HIST_PKEY is not well-formed XML, and then
                ' neither field is set.
                xdoc.LoadXml(Me.HIST_PKEY)

                ' A missing C or K element makes SelectSingleNode return Nothing, and reading
                ' InnerText then throws NullReferenceException. A failure on the K line leaves
                ' _targetContext already set.
                _targetContext = xdoc.SelectSingleNode("//C").InnerText
                _targetPKey = xdoc.SelectSingleNode("//K").InnerText
            End Sub
        End Class

    End Class

    Public Class HISTST01View
        Inherits BaseTypes.PO.HIST.HISTST01View


        Public Sub New(mt As HISTST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The four parent overloads cover a HIST row view or row and a HISTST01 row view or row;
        ''' they match the four type checks in HISTST01Table.CreateView.
        ''' </summary>
        Public Sub New(parentRow As HISTView.HISTRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As HISTView.HISTTable.HISTRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As HISTST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As HISTST01Table.HISTST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException for any inner row that is not a HISTST01Row.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New HISTST01RowView(Me, CType(innerRow, HISTST01Table.HISTST01Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(HISTST01RowView)
            End Get
        End Property

        Public Class HISTST01Table
            Inherits BaseTypes.PO.HIST.HISTST01View.HISTST01Table

            ''' <summary>
            ''' Protected and empty: used here only by Clone, which hands the blank table to
            ''' InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As HISTView.HISTTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New HISTST01Table)
            End Function

            ''' <summary>
            ''' Builds two child tables with this table as their parent; as in HISTTable, the
            ''' constructor call is the whole effect of each line.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim st01St01Table As New HISTST01ST01View.HISTST01ST01Table(Me)
                Dim changedUserIdTable As New BaseTypes.PO.HIST.HISTST01View.CHANGEDUSERIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view by the run-time type of parentRow. Nothing gives a view over this
            ''' table alone, and the four known row and row-view types give a view below that row
            ''' through parentRelation. Any other type goes to the base implementation; for example,
            ''' a HISTRowView parent yields New HISTST01View(rowView, parentRelation).
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New HISTST01View(Me)
                End If

                If TypeOf parentRow Is HISTView.HISTRowView Then
                    Return New HISTST01View(CType(parentRow, HISTView.HISTRowView), parentRelation)
                End If

                If TypeOf parentRow Is HISTView.HISTTable.HISTRow Then
                    Return New HISTST01View(CType(parentRow, HISTView.HISTTable.HISTRow), parentRelation)
                End If

                If TypeOf parentRow Is HISTST01RowView Then
                    Return New HISTST01View(CType(parentRow, HISTST01RowView), parentRelation)
                End If

                If TypeOf parentRow Is HISTST01Table.HISTST01Row Then
                    Return New HISTST01View(CType(parentRow, HISTST01Table.HISTST01Row), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New HISTST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(HISTST01Row)
                End Get
            End Property

            Public Class HISTST01Row
                Inherits BaseTypes.PO.HIST.HISTST01View.HISTST01Table.HISTST01Row

                Public Sub New(table As HISTST01Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class HISTST01RowView
            Inherits BaseTypes.PO.HIST.HISTST01View.HISTST01RowView

            Public Sub New(container As HISTST01View, innerRow As HISTST01Table.HISTST01Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
