' Defines the PRTC document and its typed view, table, row and row-view classes. The document
' stores a dispatcher once its base constructor has finished, and it supplies a PRTCView as the
' main row container. That view creates its own PRTCTable, which attaches two user-data child
' tables when asked to create its children. Rows are created as PRTCRow and wrapped by the view as
' PRTCRowView, and a view of the table is always top-level.
Option Explicit On

Imports PO7DataClassLibrary.GS.PRTC
Namespace GS.PRTC
<ObroFen.ComponentModel.ModelDocumentAttribute("GS.PRTC")> _
Public Class PRTCDocument
    Inherits PO7DataClassLibrary.BaseTypes.GS.PRTC.PRTCDocument
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ' Konstruktor
    Public Sub New()
        ' The base constructor completes before the dispatcher is stored, so during MyBase.New the
        ' Dispatcher property reads Nothing.
        MyBase.New()

        ' Assigned once here and never changed afterwards; Dispatcher only reads this field.
        Me._Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        ' Passing Me picks the view's document constructor, which builds a fresh PRTCTable tied to
        ' this document.
        Return New PO7DataClassLibrary.GS.PRTC.PRTCView(Me)
    End Function

    Private _Dispatcher As System.Windows.Threading.Dispatcher
    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
        Get
            Return _Dispatcher
        End Get
    End Property

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

End Class
Public Class PRTCView
    Inherits PO7DataClassLibrary.BaseTypes.GS.PRTC.PRTCView

#Region "Constructors auto-generated"
    Public Sub New(ByVal document As PRTCDocument)
        ' Creates a new PRTCTable for the document and continues through the table-taking
        ' constructor.
        Me.New(New PRTCTable(document))
    End Sub

    Public Sub New(ByVal mt As PRTCTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As PRTCRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PRTCView.PRTCTable.PRTCRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overloads Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' Nothing passes through CType unchanged; an inner row that is not a PRTCRow raises
        ' InvalidCastException.
        Return New PRTCRowView(Me, CType(innerRow, PRTCTable.PRTCRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(PRTCRowView)
        End Get
    End Property
#End Region

#Region "PRTCTable"
    ' Inner Table
    Public Class PRTCTable
        Inherits PO7DataClassLibrary.BaseTypes.GS.PRTC.PRTCView.PRTCTable

        Protected Sub New()
            MyBase.New()
        End Sub

#Region " Constructors auto generated "
        Public Sub New(ByVal document As PRTCDocument)
            MyBase.New(document)
        End Sub

#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The protected parameterless constructor serves only this call; the empty table is
            ' passed to InitClone and its result returned.
            Return Me.InitClone(New PRTCTable)
        End Function

        Protected Overrides Sub CreateChildTables()
            ' The Child-Tables are created automaticly. It suffices to create them once.
            ' The new-operator may look unused but is not.
            Dim selfTable As PRTCView.USERDATAENIDBERTable = New PRTCView.USERDATAENIDBERTable(Me)
            ' Both user-data tables receive this table as their argument; neither local variable
            ' is used again.
            Dim selfTable2 As PRTCView.USERDATZUIDBERTable = New PRTCView.USERDATZUIDBERTable(Me)
        End Sub

		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' parentRelation and parentRow are not used, so every call gives an unparented view
            ' over this table.
            Return New PRTCView(Me)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New PRTCRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(PRTCRow)
            End Get
        End Property

        Public Class PRTCRow
            Inherits PO7DataClassLibrary.BaseTypes.GS.PRTC.PRTCView.PRTCTable.PRTCRow

            Public Sub New(ByVal table As PRTCTable)
                MyBase.New(table)
            End Sub

        End Class    ' Class
    End Class



    Public Class PRTCRowView
        Inherits PO7DataClassLibrary.BaseTypes.GS.PRTC.PRTCView.PRTCRowView

        Public Sub New(ByVal container As PRTCView, ByVal innerRow As PRTCTable.PRTCRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

#End Region ' PRTCTable

End Class
End Namespace
