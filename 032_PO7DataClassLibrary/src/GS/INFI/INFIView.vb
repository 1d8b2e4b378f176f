' Defines the INFI document and its typed view, table, row and row-view classes. The document
' captures a dispatcher after base construction and returns an INFIView as its main row container.
' That view builds a new INFITable from the document. When the table creates its children it
' attaches two user-data tables to itself, and the table creates INFIRow instances, which the view
' wraps as INFIRowView.
Option Explicit On

Imports PO7DataClassLibrary.GS.INFI
Namespace GS.INFI
<ObroFen.ComponentModel.ModelDocumentAttribute("GS.INFI")> _
Public Class INFIDocument
    Inherits PO7DataClassLibrary.BaseTypes.GS.INFI.INFIDocument
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ' Konstruktor
    Public Sub New()
        ' Runs first; _Dispatcher is still Nothing until the assignment below, so the base
        ' constructor cannot see a dispatcher through this class.
        MyBase.New()

        ' The only write to _Dispatcher, so the property below returns the same dispatcher for the
        ' lifetime of the document.
        Me._Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        ' Each call constructs a new view with this document, and that view creates its own
        ' INFITable.
        Return New PO7DataClassLibrary.GS.INFI.INFIView(Me)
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
Public Class INFIView
    Inherits PO7DataClassLibrary.BaseTypes.GS.INFI.INFIView

#Region "Constructors auto-generated"
    Public Sub New(ByVal document As INFIDocument)
        ' Delegates to the table-taking constructor after building a new INFITable, so no two
        ' views built this way share a table.
        Me.New(New INFITable(document))
    End Sub

    Public Sub New(ByVal mt As INFITable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As INFIRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As INFIView.INFITable.INFIRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overloads Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' CType accepts Nothing or an INFIRow; any other inner row type throws
        ' InvalidCastException.
        Return New INFIRowView(Me, CType(innerRow, INFITable.INFIRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(INFIRowView)
        End Get
    End Property
#End Region

#Region "INFITable"
    ' Inner Table
    Public Class INFITable
        Inherits PO7DataClassLibrary.BaseTypes.GS.INFI.INFIView.INFITable

        Protected Sub New()
            MyBase.New()
        End Sub

#Region " Constructors auto generated "
        Public Sub New(ByVal document As INFIDocument)
            MyBase.New(document)
        End Sub

#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The parameterless constructor is protected for this call; InitClone receives the
            ' empty table and its result is returned.
            Return Me.InitClone(New INFITable)
        End Function

        Protected Overrides Sub CreateChildTables()
            ' The Child-Tables are created automaticly. It suffices to create them once.
            ' The new-operator may look unused but is not.
            Dim selfTable As INFIView.USERDATAENIDBERTable = New INFIView.USERDATAENIDBERTable(Me)
            ' Both child tables get this table as their argument, and the locals holding them are
            ' never read.
            Dim selfTable2 As INFIView.USERDATZUIDBERTable = New INFIView.USERDATZUIDBERTable(Me)
        End Sub

		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' No parent is passed on, because the arguments are ignored; callers always get a
            ' top-level view over this table.
            Return New INFIView(Me)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New INFIRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(INFIRow)
            End Get
        End Property

        Public Class INFIRow
            Inherits PO7DataClassLibrary.BaseTypes.GS.INFI.INFIView.INFITable.INFIRow

            Public Sub New(ByVal table As INFITable)
                MyBase.New(table)
            End Sub

        End Class    ' Class
    End Class



    Public Class INFIRowView
        Inherits PO7DataClassLibrary.BaseTypes.GS.INFI.INFIView.INFIRowView

        Public Sub New(ByVal container As INFIView, ByVal innerRow As INFITable.INFIRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

#End Region ' INFITable

End Class
End Namespace
