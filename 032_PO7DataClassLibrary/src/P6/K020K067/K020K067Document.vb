' Plugs the P6.K020K067 model document into the GUI layer through subclasses of its generated
' document, view, table, row and row view, and each of them reports GUI compatibility. The
' document's main container is a K020K067View. That view creates a K020K067Table for the document,
' the table makes K020K067Row instances, and the view wraps each one in a K020K067RowView. A WPF
' Dispatcher is obtained at document construction and exposed via IGUIDataEnvironment. Each row
' view also provides a lazily created list of five EXECIDItem key/label pairs for binding.
Imports System.ComponentModel
Imports PatConstants
Imports System.Windows.Threading

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Imports StringHlp
Imports System.Collections.ObjectModel

Namespace P6.K020K067
<ObroFen.ComponentModel.ModelDocumentAttribute("P6.K020K067")>
Public Class K020K067Document : Inherits PO7DataClassLibrary.BaseTypes.P6.K020K067.K020K067Document
                                         Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ''' <summary>
    ''' The dispatcher is fetched once here, after the base constructor has run, and the field is
    ''' never changed afterwards.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    ''' <summary>
    ''' Every call produces a new view, and through its document constructor a new K020K067Table
    ''' bound to this document.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New K020K067View(Me)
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

Public Class K020K067View : Inherits PO7DataClassLibrary.BaseTypes.P6.K020K067.K020K067View


    Public Sub New(ByVal document As K020K067Document)
        Me.New(New K020K067Table(document))
    End Sub

    Public Sub New(ByVal mt As K020K067Table)
        MyBase.New(mt)
    End Sub


    Public Sub New(ByVal parentRow As K020K067RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K020K067Table.K020K067Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#Region "K020K067RowView"

    ''' <summary>
    ''' DirectCast throws InvalidCastException unless the inner row is a K020K067Table.K020K067Row.
    ''' RowType below must match the wrapper type created here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New K020K067RowView(Me, DirectCast(innerRow, K020K067Table.K020K067Row))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(K020K067RowView)
        End Get
    End Property

#End Region

#Region ".GServiceClasses.K020K067Table"

    Public Class K020K067Table : Inherits PO7DataClassLibrary.BaseTypes.P6.K020K067.K020K067View.K020K067Table

        ''' <summary>
        ''' Clone uses this parameterless constructor for the blank instance it hands to InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal document As K020K067Document)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New K020K067Table)
        End Function

#Region "Table Relations"

        ''' <summary>
        ''' Each child table gets this table as its constructor argument, so any connection to this
        ''' table is made in those constructors.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim aenTable As New K020K067View.USERDATAENIDBERTable(Me)
            Dim zuiTable As New K020K067View.USERDATZUIDBERTable(Me)
        End Sub


#End Region
        ''' <summary>
        ''' The new view is built over this same table through the K020K067View(K020K067Table)
        ''' constructor, so only this instance shapes the result.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New K020K067View(Me)
        End Function

        ''' <summary>
        ''' The new row passes through InitRow before it is returned, and its type is the one
        ''' RowType reports.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New K020K067Row(Me))
        End Function


        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K020K067Row)
            End Get
        End Property


        Public Class K020K067Row : Inherits PO7DataClassLibrary.BaseTypes.P6.K020K067.K020K067View.K020K067Table.K020K067Row
            Public Sub New(ByVal table As K020K067Table)
                MyBase.New(table)
            End Sub

        End Class

    End Class

#End Region

#Region "UI Logic"

    Public Class K020K067RowView : Inherits PO7DataClassLibrary.BaseTypes.P6.K020K067.K020K067View.K020K067RowView

        Public Sub New(ByVal container As K020K067View, ByVal innerRow As K020K067Table.K020K067Row)
            MyBase.New(container, innerRow)
        End Sub

        ''' <summary>
        ''' The field stays Nothing until K020K067_Exec is first read. It is an instance field, so
        ''' every row view builds its own collection.
        ''' </summary>
        Private _k020k067_Executeid As ObservableCollection(Of EXECIDItem)
        Public ReadOnly Property K020K067_Exec As ObservableCollection(Of EXECIDItem)
            Get
                ' The first read fills the collection with five entries, keyed E, T, M, C and D in
                ' that order. Later reads return the same collection, so any item a caller adds or
                ' removes stays in place and is reported to bindings through ObservableCollection.
                If _k020k067_Executeid Is Nothing Then
                    _k020k067_Executeid = New ObservableCollection(Of EXECIDItem)

                    _k020k067_Executeid.Add(New EXECIDItem("E", "Execute"))
                    _k020k067_Executeid.Add(New EXECIDItem("T", "Telephony"))
                    _k020k067_Executeid.Add(New EXECIDItem("M", "Mail"))
                    _k020k067_Executeid.Add(New EXECIDItem("C", "ExecCommand"))
                    _k020k067_Executeid.Add(New EXECIDItem("D", "DirectDial"))

                End If
                Return _k020k067_Executeid
            End Get
        End Property

        ''' <summary>
        ''' Holds one key and label pair for the list above. Both values are assigned only in the
        ''' constructor and have no setters, so an item is fixed once it is created.
        ''' </summary>
        Public Class EXECIDItem
            Private _pkey As String = String.Empty
            Private _bezeichnung As String = String.Empty

            ''' <summary>
            ''' The values are stored exactly as passed, so a Nothing argument overrides the
            ''' String.Empty default.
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
