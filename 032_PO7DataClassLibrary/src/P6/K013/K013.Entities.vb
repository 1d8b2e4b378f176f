Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Localization
Imports ObroFen.ComponentModel.Localization.Providers
Imports System
Imports System.ComponentModel
Namespace P6.K013
#Region "Entities"
''' <summary>
''' Stammdaten der Preisanfragen (K013STAMMPREISANF)
''' Hier besteht eine 1:1 Beziehung zu den Kopfdaten der PREISANFRAGE (K009)
''' 
''' </summary>

<ModelDocument("P6.K013")> _
Public Class K013Document
    Inherits BaseTypes.P6.K013.K013Document
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

#Region "IGUIDataEnvironment Member"
    ''' <summary>
    ''' This field is assigned only in the constructor and is read-only after that.
    ''' </summary>
    Private _Dispatcher As System.Windows.Threading.Dispatcher
#End Region


    Public Sub New()
        MyBase.New()

        ' The dispatcher is fetched once here. Later changes to what GetDispatcher returns do not
        ' reach this document.
        Me._Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        ' The metadata environment is created against this document.
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        ' The main container is a K013View, which creates a new K013Table for this document.
        Return New K013View(Me)
    End Function

#Region "IGUIDataEnvironment"
    ''' <summary>
    ''' This always returns the dispatcher captured at construction.
    ''' </summary>
    Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
        Get
            Return Me._Dispatcher
        End Get
    End Property
#End Region


    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property
End Class

Public Class K013View
    Inherits BaseTypes.P6.K013.K013View

    Public Sub New(ByVal document As K013Document)
        ' Each call creates a separate K013Table for the document.
        Me.New(New K013Table(document))
    End Sub

    Public Sub New(ByVal mt As K013Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As K013RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K013Table.K013Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Class K013Table
        Inherits BaseTypes.P6.K013.K013View.K013Table

        ''' <summary>
        ''' Clone needs this constructor. The table it makes has no document argument.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal document As K013Document)
            MyBase.New(document)
        End Sub

        Public Class K013Row
            Inherits BaseTypes.P6.K013.K013View.K013Table.K013Row

            Public Sub New(ByVal table As K013Table)
                MyBase.New(table)

            End Sub
#Region "ModelRow overrides"

#End Region

        End Class

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone is built without a document argument and then passed to InitClone.
            Return InitClone(New K013Table())
        End Function

#Region "ModelTable Overrides"
        Public Overrides Function NewRow() As ModelRowBase
            ' K013Row is required here, because RowType and the view's DirectCast both expect it.
            Return InitRow(New K013Row(Me))
        End Function


        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' parentRelation and parentRow are ignored, so every K013 view is a top-level view
            ' over the whole table.
            Return New K013View(Me)
        End Function

        ''' <summary>
        ''' Override fügt die Child-<c>ModelTable</c>s in die Listen ein.
        ''' </summary>
        ''' <remarks>
        ''' Da diese den Eltern-<c>ModelDocument</c> angehängt werden.
        ''' </remarks>
        ''' <exceptions cref="ArgumentNullException"><c>table</c> oder Document sind Nothing</exceptions>
        ''' <exceptions cref="ArgumentException">Fehler bei der Erzeugung</exceptions>
        Protected Overrides Sub CreateChildTables()
            ' Only the two user-data tables are children of K013. No references to them are kept
            ' here, and each gets this table through its constructor.
            Dim userdataenidberTable As New K013View.USERDATAENIDBERTable(Me)
            Dim userdatzuidberTable As New K013View.USERDATZUIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Typ der <c>ModelRow</c>-Instanzen
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' This must agree with the class created in NewRow.
                Return GetType(K013Row)
            End Get
        End Property
#End Region
    End Class

    Public Class K013RowView
        Inherits BaseTypes.P6.K013.K013View.K013RowView

        Public Sub New(container As K013View, innerRow As K013View.K013Table.K013Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class

#Region "ModelView Overrides"

    ''' <summary>
    ''' Mit IsGUICompatible wird dem <c>GUIModelView</c> angezeigt,
    ''' ob die View für grafische Oberflächen geeignet ist.
    ''' Nur dann werden Elemente gebunden.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' Factory zur Erzeugung des typisierte <c>RowView</c>-Objekts 
    ''' </summary>
    ''' <remarks>
    ''' Diese Methode muß in jeder Klasse überschrieben werden
    ''' </remarks>
    ''' <exceptions cref="ArgumentNullException"><c>innerRow</c> ist Nothing</exceptions>
    ''' <exceptions cref="ArgumentException">Fehler in der Domain</exceptions>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' An inner row of any other class causes an InvalidCastException. Nothing is passed
        ' through as Nothing.
        Return New K013RowView(Me, DirectCast(innerRow, K013Table.K013Row))
    End Function


    ''' <summary>
    ''' Typ der <c>ModelRowView</c>-Instanzen
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            ' This must stay in step with the K013RowView created in NewRow.
            Return GetType(K013RowView)
        End Get
    End Property

#End Region

End Class
#End Region

End Namespace
