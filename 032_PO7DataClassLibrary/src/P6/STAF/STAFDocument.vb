' Defines the document type registered under the key "P6.STAF", with its main view, table, row and
' row-view classes. The document's main row container is a STAFView, which creates its own
' STAFTable. That table constructs three child tables, including the STAFST01 table, each with
' itself as parent. The view wraps each STAFRow in a STAFRowView. Each row view also supplies a
' fixed, lazily built list of three items that holds only key strings. The document captures a WPF
' Dispatcher once and reports GUI compatibility.
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized.Interfaces
Imports System.Windows.Threading
Imports System.Collections.ObjectModel

Namespace P6.STAF
<ModelDocumentAttribute("P6.STAF")>
Public Class STAFDocument
    Inherits BaseTypes.P6.STAF.STAFDocument
    Implements IGUIDataEnvironment
    Public Sub New()
        MyBase.New

    End Sub

    ''' <summary>
    ''' A new GUI metadata environment is created around this document each time.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer
        Return New STAFView(Me)
    End Function

    ''' <summary>
    ''' Assigned once, right after the base constructor runs, in line with VB's field-initializer
    ''' order; never reassigned.
    ''' </summary>
    Private _Dispatcher As Global.System.Windows.Threading.Dispatcher = GetDispatcher()

    Public ReadOnly Property Dispatcher As Global.System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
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

Public Class STAFView
    Inherits BaseTypes.P6.STAF.STAFView


    ''' <summary>
    ''' Every view created this way owns a new STAFTable.
    ''' </summary>
    Public Sub New(document As STAFDocument)
        Me.New(New STAFTable(document))
    End Sub

    Public Sub New(mt As STAFView.STAFTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As STAFRowView, relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As STAFTable.STAFRow, relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
        ' Anything other than a STAFRow makes DirectCast throw InvalidCastException; RowType must
        ' stay STAFRowView to match.
        Return New STAFRowView(Me, DirectCast(innerRow, STAFTable.STAFRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(STAFRowView)
        End Get
    End Property


    Public Class STAFTable
        Inherits BaseTypes.P6.STAF.STAFView.STAFTable


        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(document As STAFDocument)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            ' Blank instance from the protected parameterless constructor, as the public
            ' constructor needs a document.
            Return InitClone(New STAFView.STAFTable)
        End Function

        Protected Overrides Sub CreateChildTables()
            ' The STAFST01 table comes from the separate STAFST01View class, while the other two
            ' are nested in STAFView; all three get this table as parent, and none of the locals
            ' is used afterwards.
            Dim STAFST01 = New STAFST01View.STAFST01Table(Me)
            Dim USERDATAENIDBER = New STAFView.USERDATAENIDBERTable(Me)
            Dim USERDATZUIDBER = New STAFView.USERDATZUIDBERTable(Me)

        End Sub

        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' The view always spans this whole table; the relation and parent row are ignored.
            Return New STAFView(Me)
        End Function

        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New STAFRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(STAFRow)
            End Get
        End Property

        Public Class STAFRow
            Inherits BaseTypes.P6.STAF.STAFView.STAFTable.STAFRow


            Public Sub New(table As STAFTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class STAFRowView
        Inherits BaseTypes.P6.STAF.STAFView.STAFRowView

        Public Sub New(container As STAFView, innerRow As STAFTable.STAFRow)
            MyBase.New(container, innerRow)
        End Sub


        ''' <summary>
        ''' Built on first read and then kept for the lifetime of this row view, so every later read
        ''' returns the same collection instance with any changes made to it.
        ''' </summary>
        Private _staf_Itembereich As ObservableCollection(Of BEZEICHNUNGItem)
        Public ReadOnly Property STAF_Itembereich As ObservableCollection(Of BEZEICHNUNGItem)
            Get
                ' The three entries are added only here, once, in this fixed order; the property
                ' never refills or resets the list.
                If _staf_Itembereich Is Nothing Then
                    _staf_Itembereich = New ObservableCollection(Of BEZEICHNUNGItem)
                    _staf_Itembereich.Add(New BEZEICHNUNGItem("Richtlinie 11"))
                    _staf_Itembereich.Add(New BEZEICHNUNGItem("Institut"))
                    _staf_Itembereich.Add(New BEZEICHNUNGItem("Sonstige"))
                End If
                Return _staf_Itembereich
            End Get
        End Property

        ''' <summary>
        ''' Holds only a key string, which is set once in the constructor and exposed read-only
        ''' through PKEY; the initial value is replaced by whatever the constructor receives,
        ''' including Nothing.
        ''' </summary>
        Public Class BEZEICHNUNGItem
            Private _pkey As String = ""

            Public Sub New(pkey As String)
                _pkey = pkey
            End Sub
            Public ReadOnly Property PKEY As String
                Get
                    Return _pkey
                End Get
            End Property
        End Class

    End Class
End Class
End Namespace
