' Connects the P6.K020ADRS model document to GUI-facing subclasses of its generated types, and
' each of them reports GUI compatibility. The document creates a K020ADRSView as its main
' container. That view builds a K020ADRSTable for the document, the table creates K020ADRSRow
' instances, and the view wraps each row in a K020ADRSRowView. The document captures a WPF
' Dispatcher at construction for IGUIDataEnvironment. Each row view also offers a lazily built,
' bindable list of key/label pairs, held as EXECIDItem objects, that covers five execute kinds.
Imports System.ComponentModel
Imports PatConstants
Imports System.Windows.Threading

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Imports StringHlp
Imports System.Collections.ObjectModel

Namespace P6.K020ADRS
<ObroFen.ComponentModel.ModelDocumentAttribute("P6.K020ADRS")>
Public Class K020ADRSDocument : Inherits PO7DataClassLibrary.BaseTypes.P6.K020ADRS.K020ADRSDocument
                                     Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ''' <summary>
    ''' The dispatcher is read once, after the base constructor, and the field is never reassigned
    ''' afterwards.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    ''' <summary>
    ''' A fresh view is made on every call, and through the view's document constructor a fresh
    ''' K020ADRSTable for this document.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New K020ADRSView(Me)
    End Function

    Private _Dispatcher As Dispatcher
    Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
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

Public Class K020ADRSView : Inherits PO7DataClassLibrary.BaseTypes.P6.K020ADRS.K020ADRSView


    Public Sub New(ByVal document As K020ADRSDocument)
        Me.New(New K020ADRSTable(document))
    End Sub

    Public Sub New(ByVal mt As K020ADRSTable)
        MyBase.New(mt)
    End Sub


    Public Sub New(ByVal parentRow As K020ADRSRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K020ADRSTable.K020ADRSRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#Region "K020ADRSRowView"

    ''' <summary>
    ''' The inner row must be a K020ADRSTable.K020ADRSRow or the cast throws InvalidCastException.
    ''' RowType below names the wrapper created here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New K020ADRSRowView(Me, DirectCast(innerRow, K020ADRSTable.K020ADRSRow))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(K020ADRSRowView)
        End Get
    End Property

#End Region

#Region ".GServiceClasses.K020ADRSTable"

    Public Class K020ADRSTable : Inherits PO7DataClassLibrary.BaseTypes.P6.K020ADRS.K020ADRSView.K020ADRSTable

        ''' <summary>
        ''' Clone needs this parameterless constructor to get the empty instance that InitClone
        ''' fills.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal document As K020ADRSDocument)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New K020ADRSTable)
        End Function

#Region "Table Relations"

        ''' <summary>
        ''' Both child tables receive this table in their constructors, which is where any tie to
        ''' this table is made.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim aenTable As New K020ADRSView.USERDATAENIDBERTable(Me)
            Dim zuiTable As New K020ADRSView.USERDATZUIDBERTable(Me)
        End Sub


#End Region

        ''' <summary>
        ''' The view is built over this same table through the K020ADRSView(K020ADRSTable)
        ''' constructor, so the result depends only on this instance.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New K020ADRSView(Me)
        End Function

        ''' <summary>
        ''' InitRow is applied to the new row before it is returned, and the row's type matches
        ''' RowType below.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New K020ADRSRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K020ADRSRow)
            End Get
        End Property


        Public Class K020ADRSRow : Inherits PO7DataClassLibrary.BaseTypes.P6.K020ADRS.K020ADRSView.K020ADRSTable.K020ADRSRow
            Public Sub New(ByVal table As K020ADRSTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

#End Region

#Region "UI Logic"

    Public Class K020ADRSRowView : Inherits PO7DataClassLibrary.BaseTypes.P6.K020ADRS.K020ADRSView.K020ADRSRowView

        Public Sub New(ByVal container As K020ADRSView, ByVal innerRow As K020ADRSTable.K020ADRSRow)
            MyBase.New(container, innerRow)
        End Sub

        ''' <summary>
        ''' This field starts as Nothing and is filled on the first read of K020ADRS_Exec. Each row
        ''' view has its own field, so each row view builds its own collection.
        ''' </summary>
        Private _k020adrs_Executeid As Global.System.Collections.ObjectModel.ObservableCollection(Of EXECIDItem)
        Public ReadOnly Property K020ADRS_Exec As Global.System.Collections.ObjectModel.ObservableCollection(Of EXECIDItem)
            Get
                ' On the first read the collection is created with five items in the order E, T,
                ' M, C, D. Later reads skip this branch and return the same instance. If a caller
                ' adds or removes items, those changes stay, and bound controls see them through
                ' ObservableCollection's change notifications.
                If _k020adrs_Executeid Is Nothing Then
                    _k020adrs_Executeid = New Global.System.Collections.ObjectModel.ObservableCollection(Of EXECIDItem)

                    _k020adrs_Executeid.Add(New EXECIDItem("E", "Execute"))
                    _k020adrs_Executeid.Add(New EXECIDItem("T", "Telephony"))
                    _k020adrs_Executeid.Add(New EXECIDItem("M", "Mail"))
                    _k020adrs_Executeid.Add(New EXECIDItem("C", "ExecCommand"))
                    _k020adrs_Executeid.Add(New EXECIDItem("D", "DirectDial"))

                End If
                Return _k020adrs_Executeid
            End Get
        End Property

        ''' <summary>
        ''' Holds one key and label pair for a bindable list. Both values are set only in the
        ''' constructor and exposed read-only, so an item cannot change after it is created.
        ''' </summary>
        Public Class EXECIDItem
            Private _pkey As String = String.Empty
            Private _bezeichnung As String = String.Empty

            ''' <summary>
            ''' The arguments are stored as given, so passing Nothing replaces the String.Empty
            ''' defaults with Nothing.
            ''' </summary>
            Public Sub New(ByVal pkey As String, ByVal bezeichnung As String)
                _pkey = pkey
                _bezeichnung = bezeichnung
            End Sub


            Public ReadOnly Property PKEY As String
                Get
                    Return _pkey
                End Get
            End Property

            Public ReadOnly Property BEZEICHNUNG As String
                Get
                    Return _bezeichnung
                End Get
            End Property
        End Class

    End Class

#End Region
End Class

End Namespace
