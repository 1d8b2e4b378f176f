' Makes PS.DIALOG a GUI-capable model document whose main row container is a DIALOGView over a
' DIALOGTable bound to the document. The document captures a dispatcher once at construction,
' exposes it through IGUIDataEnvironment and supplies a GUI metadata environment built around
' itself. DIALOGTable creates three child tables under itself. Its CreateView ignores its
' arguments, so every view it makes is unparented.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports ObroFen

Namespace PS.DIALOG
    ''' <summary>
    ''' Tags the class with the model document name PS.DIALOG.
    ''' </summary>
    <ObroFen.ComponentModel.ModelDocument("PS.DIALOG")>
    Public Class DIALOGDocument
        Inherits PO7DataClassLibrary.BaseTypes.PS.DIALOG.DIALOGDocument
        Implements IGUIDataEnvironment
        ''' <summary>
        ''' Set once in the constructor and only read afterwards, through Dispatcher.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher

        Public Sub New()
            ' Taken from ModelDocument.GetDispatcher while the document is being constructed.
            _Dispatcher = ModelDocument.GetDispatcher
        End Sub

        ''' <summary>
        ''' The metadata environment is given this document instance.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' Goes through DIALOGView's document constructor, which creates a new DIALOGTable for this
        ''' document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New DIALOGView(Me)
        End Function

        ''' <summary>
        ''' Returns the dispatcher captured in the constructor, not a fresh lookup.
        ''' </summary>
        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

    End Class

    Public Class DIALOGView
        Inherits PO7DataClassLibrary.BaseTypes.PS.DIALOG.DIALOGView

        Public Sub New(ByVal document As DIALOGDocument)
            ' Chains to the table constructor with a new DIALOGTable bound to document, so each
            ' call creates its own table.
            Me.New(New DIALOGTable(document))
        End Sub

        Public Sub New(ByVal mt As DIALOGTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As DIALOGRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DIALOGTable.DIALOGRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New DIALOGRowView(Me, DirectCast(innerRow, DIALOGTable.DIALOGRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(DIALOGRowView)
            End Get
        End Property

        'BEGIN TABLE DIALOG
        Public Class DIALOGTable
            Inherits BaseTypes.PS.DIALOG.DIALOGView.DIALOGTable

            ''' <summary>
            ''' Blank instance used only by Clone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As DIALOGDocument)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DIALOGTable())
            End Function

            ''' <summary>
            ''' Each child table is built with Me as its parent table; the two tables nested in
            ''' DIALOGView are created the same way as the DIALOGST01 one.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                'creates the tables for the first level child relations
                'BEGIN Link to DIALOGST01 (DIALOGST01)
                Dim DIALOGST01Table = New DIALOGST01View.DIALOGST01Table(Me)
                'END Link to DIALOGST01
                'BEGIN Outgoing Link to DIALOGRMF_UIDBER (UIDAsset)       
                Dim USERDATZUIDBERTable = New DIALOGView.USERDATZUIDBERTable(Me)
                'END Outgoing Link to DIALOGRMF_UIDBER
                'BEGIN Outgoing Link to DIALOGRMF_UIDENT (UIDAsset)       
                Dim USERDATAENIDBERTable = New DIALOGView.USERDATAENIDBERTable(Me)
                'END Outgoing Link to DIALOGRMF_UIDENT
            End Sub

            ''' <summary>
            ''' Unlike the CNST tables, there is no dispatch on the parent row: both parameters are
            ''' ignored and each call returns a new unparented DIALOGView over this table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New DIALOGView(Me)
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Creates a DIALOGRow through InitRow; DIALOGView.NewRow casts to this type.
                Return InitRow(New DIALOGRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(DIALOGRow)
                End Get
            End Property

            'END TABLE DIALOG
            Public Class DIALOGRow
                Inherits BaseTypes.PS.DIALOG.DIALOGView.DIALOGTable.DIALOGRow

                Public Sub New(ByVal table As DIALOGTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        'BEGIN DataRowView DIALOG
        Public Class DIALOGRowView
            Inherits BaseTypes.PS.DIALOG.DIALOGView.DIALOGRowView

            ''' <summary>
            ''' Called from DIALOGView.NewRow to pair the view with its raw row.
            ''' </summary>
            Public Sub New(ByVal container As DIALOGView, ByVal innerRow As DIALOGTable.DIALOGRow)
                MyBase.New(container, innerRow)
            End Sub

            'BEGIN Link to DIALOGST01 (DIALOGST01)
            'END Link to DIALOGST01
            'BEGIN Outgoing Link to DIALOGRMF_UIDBER (VIEWS)       
            'END Outgoing Link to DIALOGRMF_UIDBER
            'BEGIN Outgoing Link to DIALOGRMF_UIDENT (VIEWS)       
            'END Outgoing Link to DIALOGRMF_UIDENT
        End Class
        'END DataRowView DIALOG

    End Class

End Namespace
