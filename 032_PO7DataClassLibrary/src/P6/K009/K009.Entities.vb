' Document, view, table, row and row-view classes for the K009 data. Its attribute registers the
' document under the key P6.K009. The document captures a dispatcher at construction, and when
' asked for its main row container it builds a K009View, which in turn creates a K009Table bound
' to the document. The table creates rows and views, and the view wraps each table row in a
' K009RowView. Both the document and the view report IsGUICompatible as True.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Localization
Imports ObroFen.ComponentModel.Localization.Providers
Imports System
Imports System.ComponentModel
Namespace P6.K009
#Region "Entities"
''' <summary>
''' Dient als Contaner für die Daten der Preisanfragetabelle (K009PREISANFRAGE)
''' </summary>

<ModelDocument("P6.K009")> _
Public Class K009Document
    Inherits BaseTypes.P6.K009.K009Document
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

#Region "IGUIDataEnvironment Member"
    ''' <summary>
    ''' Set once in the constructor and afterwards only read through the Dispatcher property.
    ''' </summary>
    Private _Dispatcher As System.Windows.Threading.Dispatcher
#End Region


    Public Sub New()
        MyBase.New()

        ' Fetched once, after the base constructor has run; every later read of Dispatcher returns
        ' this same instance.
        Me._Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        ' The document passes itself in, so the environment refers back to this instance.
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        ' Creates the main view, which builds its own K009Table for this document through the
        ' K009View(document) constructor.
        Return New K009View(Me)
    End Function

#Region "IGUIDataEnvironment"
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

Public Class K009View
    Inherits BaseTypes.P6.K009.K009View

    Public Sub New(ByVal document As K009Document)
        ' Chains to the table constructor, so each view made from a document also creates a new
        ' K009Table for it.
        Me.New(New K009Table(document))
    End Sub

    Public Sub New(ByVal mt As K009Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As K009RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K009Table.K009Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Class K009Table
        Inherits BaseTypes.P6.K009.K009View.K009Table

        ''' <summary>
        ''' Clone uses this to create a copy without a document before InitClone fills it.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal document As K009Document)
            MyBase.New(document)
        End Sub

        Public Class K009Row
            Inherits BaseTypes.P6.K009.K009View.K009Table.K009Row

            Public Sub New(ByVal table As K009Table)
                MyBase.New(table)

            End Sub


        End Class

#Region "ModelTable Overrides"

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New K009Row(Me))
        End Function

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New K009Table())
        End Function


        ''' <summary>
        ''' Both parameters are ignored: whatever parent relation or row is passed, the result is an
        ''' unfiltered view of this whole table.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New K009View(Me)
        End Function

        ''' <summary>
        ''' Typ der <c>ModelRow</c>-Instanzen
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Must match the type NewRow creates.
                Return GetType(K009Row)
            End Get
        End Property
#End Region
    End Class

    Public Class K009RowView
        Inherits BaseTypes.P6.K009.K009View.K009RowView

        Public Sub New(container As K009View, innerRow As K009View.K009Table.K009Row)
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
        ' DirectCast raises InvalidCastException if innerRow is not a K009Row.
        Return New K009RowView(Me, DirectCast(innerRow, K009Table.K009Row))
    End Function


    ''' <summary>
    ''' Typ der <c>ModelRowView</c>-Instanzen
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            ' Matches the class created by NewRow above.
            Return GetType(K009RowView)
        End Get
    End Property

#End Region

End Class
#End Region

End Namespace
