' Sets up the EXECWOFL document as the root of its data model. The document captures a dispatcher
' when constructed. When asked for its main row container, it creates an EXECWOFLView, whose
' document constructor builds a new EXECWOFLTable tied to the document. That table constructs six
' child tables with itself as parent, and because it has no parent of its own, its CreateView
' always returns a plain view over itself. The table makes EXECWOFLRow objects, which the view
' wraps as EXECWOFLRowView.
Imports System.Windows.Threading
Imports PO7DataClassLibrary.ComponentModel
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace PS.EXECWOFL
    <ModelDocument("PS.EXECWOFL")>
    Public Class EXECWOFLDocument
        Inherits BaseTypes.PS.EXECWOFL.EXECWOFLDocument
        Implements IGUIDataEnvironment


        Public Sub New()
            ' Stores the result of GetDispatcher in the backing field of the read-only Dispatcher
            ' property, which has no setter, so the value is fixed at construction.
            _Dispatcher = GetDispatcher()
        End Sub

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            ' Metadata requests get a GUIMetadataEnvironment built around this document.
            Return New GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' Each call builds a new view and, through it, a new EXECWOFLTable.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New EXECWOFLView(Me)
        End Function

        Public ReadOnly Property Dispatcher As Dispatcher Implements IDataEnvironment.Dispatcher

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Top-level view of the workflow execution document. Its table is the root of the USERDAT,
    ''' GALBETO, ICON, KATEGORIE and WRAPWOFLID child tables.
    ''' </summary>
    Public Class EXECWOFLView
        Inherits BaseTypes.PS.EXECWOFL.EXECWOFLView


        Public Sub New(document As EXECWOFLDocument)
            ' Chains to the table constructor below, so every view built this way sits on a new
            ' table bound to the given document.
            Me.New(New EXECWOFLTable(document))
        End Sub


        Sub New(mt As EXECWOFLTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(parentRow As EXECWOFLRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As EXECWOFLTable.EXECWOFLRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <summary>
        ''' CType raises InvalidCastException if innerRow is not an EXECWOFLRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New EXECWOFLRowView(Me, CType(innerRow, EXECWOFLTable.EXECWOFLRow))
        End Function


        ''' <summary>
        ''' Reports EXECWOFLRowView, the type NewRow above creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(EXECWOFLRowView)
            End Get
        End Property


#Region "Partial Class Table"


        ''' ============================================================================
        '''  EXECWOFLTable
        ''' ============================================================================

        Public Class EXECWOFLTable
            Inherits BaseTypes.PS.EXECWOFL.EXECWOFLView.EXECWOFLTable

#Region "Construction"

            ''' <summary>
            ''' Lets Clone create an instance that is not attached to a document.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(document As EXECWOFLDocument)
                MyBase.New(document)
            End Sub

#End Region

            ''' <summary>
            ''' Creates an empty EXECWOFLTable and returns what InitClone makes of it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New EXECWOFLTable())
            End Function



            ''' <summary>
            ''' The two USERDAT tables are reached through EXECWOFLView, while the GALBETO, ICON,
            ''' KATEGORIE and WRAPWOFLID tables come directly from BaseTypes; each receives this
            ''' table as parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim uSERDATAENIDBERTable = New EXECWOFLView.USERDATAENIDBERTable(Me)
                Dim uSERDATZUIDBERTable = New EXECWOFLView.USERDATZUIDBERTable(Me)
                Dim galbeToTable = New BaseTypes.PS.EXECWOFL.EXECWOFLView.GALBETOTable(Me)
                Dim iCONTable = New BaseTypes.PS.EXECWOFL.EXECWOFLView.ICONTable(Me)
                Dim kATEGORIETable = New BaseTypes.PS.EXECWOFL.EXECWOFLView.KATEGORIETable(Me)
                Dim wRAPWOFLIDTable = New BaseTypes.PS.EXECWOFL.EXECWOFLView.WRAPWOFLIDTable(Me)
            End Sub


            ''' <summary>
            ''' Both arguments are ignored: this root table has no parent, so every call returns a
            ''' new view over this table.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New EXECWOFLView(Me)
            End Function


            ''' <summary>
            ''' Rows are bound to this table and passed through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New EXECWOFLRow(Me))
            End Function


            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(EXECWOFLRow)
                End Get
            End Property


            Public Class EXECWOFLRow
                Inherits BaseTypes.PS.EXECWOFL.EXECWOFLView.EXECWOFLTable.EXECWOFLRow

                Public Sub New(table As EXECWOFLTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class EXECWOFLRowView
            Inherits BaseTypes.PS.EXECWOFL.EXECWOFLView.EXECWOFLRowView


            Sub New(container As EXECWOFLView, innerRow As EXECWOFLTable.EXECWOFLRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class

#End Region
    End Class
End Namespace
'End class: Namespace PO7DataClassLibrary.PS.EXECWOFL
