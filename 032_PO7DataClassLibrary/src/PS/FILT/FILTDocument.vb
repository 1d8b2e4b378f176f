' Sets up the FILT document and its table tree. The document's main row container is a FILTView
' over a new FILTTable, and that table constructs the CAPTIONIDBER, two USERDAT and FILTCTRL child
' tables. CAPTIONIDBERView and FILTCTRLView are the child levels given derived types here; each
' has a table whose CreateView maps the runtime type of a parent row to a view constructor. Every
' level pairs a table that creates plain rows with a view that wraps them as row views through
' NewRow. The dispatcher is captured once, when the document is constructed.
Imports System.Windows.Threading
Imports PO7DataClassLibrary.ComponentModel
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace PS.FILT
    <ModelDocument("PS.FILT")>
    Public Class FILTDocument
        Inherits BaseTypes.PS.FILT.FILTDocument
        Implements IGUIDataEnvironment


        Public Sub New()
            ' Fills the backing field of the read-only Dispatcher property; it is set only here,
            ' so it holds whatever GetDispatcher returned at construction.
            _Dispatcher = GetDispatcher()
        End Sub

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            ' Metadata access uses a GUIMetadataEnvironment wrapping this document.
            Return New GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' A new FILTView, and with it a new FILTTable, is built on each call.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New FILTView(Me)
        End Function

        Public ReadOnly Property Dispatcher As Dispatcher Implements IDataEnvironment.Dispatcher

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

    End Class

    Public Class FILTView
        Inherits BaseTypes.PS.FILT.FILTView


        Public Sub New(document As FILTDocument)
            ' Chains to the table constructor, so a view made from a document always sits on a new
            ' table bound to that document.
            Me.New(New FILTTable(document))
        End Sub


        Sub New(mt As FILTTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(parentRow As FILTRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As FILTTable.FILTRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <summary>
        ''' CType raises InvalidCastException if innerRow is not a FILTRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New FILTRowView(Me, CType(innerRow, FILTTable.FILTRow))
        End Function


        ''' <summary>
        ''' Must match NewRow above, which only creates FILTRowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FILTRowView)
            End Get
        End Property


#Region "Partial Class Table"


        ''' ============================================================================
        '''  FILTTable
        ''' ============================================================================

        Public Class FILTTable
            Inherits BaseTypes.PS.FILT.FILTView.FILTTable

#Region "Construction"

            ''' <summary>
            ''' Protected parameterless constructor for Clone, which needs an instance without a
            ''' document.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(document As FILTDocument)
                MyBase.New(document)
            End Sub

#End Region

            ''' <summary>
            ''' Creates an empty FILTTable and returns what InitClone makes of it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FILTTable())
            End Function



            ''' <summary>
            ''' Creates the four child tables with this table as parent. CAPTIONIDBER and FILTCTRL
            ''' use the derived table types defined below, while the two USERDAT tables are reached
            ''' through FILTView.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim cAPTIONIDBERTable = New CAPTIONIDBERView.CAPTIONIDBERTable(Me)
                Dim uSERDATAENIDBERTable = New FILTView.USERDATAENIDBERTable(Me)
                Dim uSERDATZUIDBERTable = New FILTView.USERDATZUIDBERTable(Me)
                Dim fILTCTRLTable = New FILTCTRLView.FILTCTRLTable(Me)
            End Sub


            ''' <summary>
            ''' Arguments are ignored: as the root table it always hands back a new view over
            ''' itself.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New FILTView(Me)
            End Function


            ''' <summary>
            ''' Rows are bound to this table and passed through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FILTRow(Me))
            End Function


            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FILTRow)
                End Get
            End Property


            Public Class FILTRow
                Inherits BaseTypes.PS.FILT.FILTView.FILTTable.FILTRow

                Public Sub New(table As FILTTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class FILTRowView
            Inherits BaseTypes.PS.FILT.FILTView.FILTRowView


            Sub New(container As FILTView, innerRow As FILTTable.FILTRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class

#End Region
    End Class

    ''' <summary>
    ''' View for the CAPTIONIDBER child level under FILT. Its table is built by
    ''' FILTTable.CreateChildTables.
    ''' </summary>
    Public Class CAPTIONIDBERView
        Inherits BaseTypes.PS.FILT.CAPTIONIDBERView


        ''' <summary>
        ''' Root view over a table with no parent row, used when CreateView receives Nothing.
        ''' </summary>
        Public Sub New(mt As CAPTIONIDBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The parent-row overloads accept a FILT row or row view, or a row of this level, together
        ''' with the relation linking parent and child.
        ''' </summary>
        Public Sub New(parentRow As FILTView.FILTRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As FILTView.FILTTable.FILTRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As CAPTIONIDBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As CAPTIONIDBERTable.CAPTIONIDBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <summary>
        ''' CType raises InvalidCastException for any row other than a CAPTIONIDBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New CAPTIONIDBERRowView(Me, CType(innerRow, CAPTIONIDBERTable.CAPTIONIDBERRow))
        End Function


        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(CAPTIONIDBERRowView)
            End Get
        End Property


#Region "Partial Class Table"


        ''' ============================================================================
        '''  CAPTIONIDBERTable
        ''' ============================================================================

        Public Class CAPTIONIDBERTable
            Inherits BaseTypes.PS.FILT.CAPTIONIDBERView.CAPTIONIDBERTable

#Region "Construction"

            ''' <summary>
            ''' Used by Clone to make an instance with no parent table.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' FILTTable.CreateChildTables passes itself here.
            ''' </summary>
            Public Sub New(parentTable As FILTView.FILTTable)
                MyBase.New(parentTable)
            End Sub

#End Region

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CAPTIONIDBERTable())
            End Function



            ''' <summary>
            ''' Type checks run in order, and the first match picks the constructor: a
            ''' FILTView.FILTRowView parent, for example, gives New CAPTIONIDBERView(rowView,
            ''' parentRelation). Nothing yields a root view over this table, and unknown types go to
            ''' the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New CAPTIONIDBERView(Me)
                ElseIf TypeOf parentRow Is FILTView.FILTRowView Then
                    Return New CAPTIONIDBERView(CType(parentRow, FILTView.FILTRowView), parentRelation)
                ElseIf TypeOf parentRow Is FILTView.FILTTable.FILTRow Then
                    Return New CAPTIONIDBERView(CType(parentRow, FILTView.FILTTable.FILTRow), parentRelation)
                ElseIf TypeOf parentRow Is CAPTIONIDBERRowView Then
                    Return New CAPTIONIDBERView(CType(parentRow, CAPTIONIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is CAPTIONIDBERTable.CAPTIONIDBERRow Then
                    Return New CAPTIONIDBERView(CType(parentRow, CAPTIONIDBERTable.CAPTIONIDBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function


            ''' <summary>
            ''' Rows are bound to this table and passed through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CAPTIONIDBERRow(Me))
            End Function


            ''' <summary>
            ''' Reports CAPTIONIDBERRow, the type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CAPTIONIDBERRow)
                End Get
            End Property


            Public Class CAPTIONIDBERRow
                Inherits BaseTypes.PS.FILT.CAPTIONIDBERView.CAPTIONIDBERTable.CAPTIONIDBERRow

                Public Sub New(table As CAPTIONIDBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class CAPTIONIDBERRowView
            Inherits BaseTypes.PS.FILT.CAPTIONIDBERView.CAPTIONIDBERRowView


            Sub New(container As CAPTIONIDBERView, innerRow As CAPTIONIDBERTable.CAPTIONIDBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class

#End Region
    End Class

    ''' <summary>
    ''' View for the FILTCTRL child level under FILT, built the same way as CAPTIONIDBERView.
    ''' </summary>
    Public Class FILTCTRLView
        Inherits BaseTypes.PS.FILT.FILTCTRLView


        Sub New(mt As FILTCTRLTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Like CAPTIONIDBERView, accepts a FILT row or row view, or a row of this level, as
        ''' parent, along with the relation that links them.
        ''' </summary>
        Public Sub New(parentRow As FILTView.FILTRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As FILTView.FILTTable.FILTRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As FILTCTRLRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As FILTCTRLTable.FILTCTRLRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <summary>
        ''' Wraps only FILTCTRLRow objects; CType raises InvalidCastException for any other row.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New FILTCTRLRowView(Me, CType(innerRow, FILTCTRLTable.FILTCTRLRow))
        End Function


        ''' <summary>
        ''' Reports FILTCTRLRowView, the only type NewRow above creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FILTCTRLRowView)
            End Get
        End Property


#Region "Partial Class Table"


        ''' ============================================================================
        '''  FILTCTRLTable
        ''' ============================================================================

        Public Class FILTCTRLTable
            Inherits BaseTypes.PS.FILT.FILTCTRLView.FILTCTRLTable

#Region "Construction"

            ''' <summary>
            ''' Used by Clone to create an instance without a parent table.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Receives the FILTTable from FILTTable.CreateChildTables.
            ''' </summary>
            Public Sub New(parentTable As FILTView.FILTTable)
                MyBase.New(parentTable)
            End Sub

#End Region

            ''' <summary>
            ''' Creates an empty FILTCTRLTable and returns what InitClone makes of it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FILTCTRLTable())
            End Function



            ''' <summary>
            ''' Same routing as CAPTIONIDBERTable.CreateView. For example, a
            ''' FILTView.FILTTable.FILTRow parent gives New FILTCTRLView(row, parentRelation),
            ''' Nothing gives a root view over this table, and other types go to the base.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New FILTCTRLView(Me)
                ElseIf TypeOf parentRow Is FILTView.FILTRowView Then
                    Return New FILTCTRLView(CType(parentRow, FILTView.FILTRowView), parentRelation)
                ElseIf TypeOf parentRow Is FILTView.FILTTable.FILTRow Then
                    Return New FILTCTRLView(CType(parentRow, FILTView.FILTTable.FILTRow), parentRelation)
                ElseIf TypeOf parentRow Is FILTCTRLRowView Then
                    Return New FILTCTRLView(CType(parentRow, FILTCTRLRowView), parentRelation)
                ElseIf TypeOf parentRow Is FILTCTRLTable.FILTCTRLRow Then
                    Return New FILTCTRLView(CType(parentRow, FILTCTRLTable.FILTCTRLRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function


            ''' <summary>
            ''' Rows are bound to this table and passed through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FILTCTRLRow(Me))
            End Function


            ''' <summary>
            ''' Reports FILTCTRLRow, the type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FILTCTRLRow)
                End Get
            End Property


            Public Class FILTCTRLRow
                Inherits BaseTypes.PS.FILT.FILTCTRLView.FILTCTRLTable.FILTCTRLRow

                Public Sub New(table As FILTCTRLTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class FILTCTRLRowView
            Inherits BaseTypes.PS.FILT.FILTCTRLView.FILTCTRLRowView


            Sub New(container As FILTCTRLView, innerRow As FILTCTRLTable.FILTCTRLRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class

#End Region
    End Class
End Namespace
'End class: Namespace PO7DataClassLibrary.PS.FILT
