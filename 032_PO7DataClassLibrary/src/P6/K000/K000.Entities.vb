Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Localization
Imports ObroFen.ComponentModel.Localization.Providers
Imports System
Imports System.ComponentModel
Namespace P6.K000
#Region "Entities"
''' <summary>
''' Dient als Contaner für die Daten der Firmeninformationstabelle (K000FIBELTEXT)
''' </summary>
''' <remarks>
''' Nur eine Instanz vorhanden
''' </remarks>
Public Class K000View
    Inherits BaseTypes.P6.K000.K000View

    ''' <summary>
    ''' Every call builds a new K000Table for the document, so two views made this way do not share
    ''' a table.
    ''' </summary>
    Public Sub New(ByVal document As K000Document)
        Me.New(New K000Table(document))
    End Sub

    Public Sub New(ByVal mt As K000Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As K000RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K000Table.K000Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Class K000Table
        Inherits BaseTypes.P6.K000.K000View.K000Table

        ''' <summary>
        ''' Only Clone uses this constructor. It yields a table that has no document argument.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal document As K000Document)
            MyBase.New(document)
        End Sub

        Public Class K000Row
            Inherits BaseTypes.P6.K000.K000View.K000Table.K000Row

            Public Sub New(ByVal table As K000Table)
                MyBase.New(table)

            End Sub


        End Class

#Region "ModelTable Overrides"

        ''' <summary>
        ''' The row goes through InitRow. Its class must stay K000Row so that it matches RowType.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New K000Row(Me))
        End Function

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy starts from the parameterless constructor and gets no document argument
            ' before it is handed to InitClone.
            Return InitClone(New K000Table())
        End Function


        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' Both arguments are ignored, so any view of K000 is an unfiltered top-level view over
            ' this table.
            Return New K000View(Me)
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
            ' No reference to these instances is kept here. Each child table only gets this table
            ' through its constructor. Removing a line leaves that child table uncreated.
            Dim adrsfktberTable As New ADRSFKTBERView.ADRSFKTBERTable(Me)
            Dim fegruTable As New FEGRUView.FEGRUTable(Me)
            Dim sektionberTable As New SEKTIONBERView.SEKTIONBERTable(Me)
            Dim taxstandortberTable As New TAXSTANDORTBERView.TAXSTANDORTBERTable(Me)
            Dim userdataenidberTable As New K000View.USERDATAENIDBERTable(Me)
            Dim userdatzuidberTable As New K000View.USERDATZUIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Typ der <c>ModelRow</c>-Instanzen
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' This must name the same class that NewRow creates.
                Return GetType(K000Row)
            End Get
        End Property
#End Region
    End Class

    Public Class K000RowView
        Inherits BaseTypes.P6.K000.K000View.K000RowView

        Public Sub New(container As K000View, innerRow As K000View.K000Table.K000Row)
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
        ' DirectCast throws InvalidCastException for any row that is not a K000Row. A Nothing row
        ' is passed on as Nothing.
        Return New K000RowView(Me, DirectCast(innerRow, K000Table.K000Row))
    End Function


    ''' <summary>
    ''' Typ der <c>ModelRowView</c>-Instanzen
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            ' This must stay in step with the K000RowView created in NewRow.
            Return GetType(K000RowView)
        End Get
    End Property

#End Region
End Class
#End Region

End Namespace
