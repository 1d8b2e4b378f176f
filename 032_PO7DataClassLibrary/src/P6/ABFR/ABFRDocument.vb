' Defines the root ABFR data container. It ties the container to a WPF dispatcher, supplies the
' main row container and the metadata environment, and reports itself as GUI compatible.
' CreateMainRowContainer passes Me to ABFRView. ABFRView then builds the top-level ABFRTable for
' this document, and that table's CreateChildTables override creates the child tables. The
' Dispatcher property implements IGUIDataEnvironment by returning the instance fetched in the
' constructor.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel

Namespace P6.ABFR
    <ModelDocument("P6.ABFR")>
    Public Class ABFRDocument
        Inherits BaseTypes.P6.ABFR.ABFRDocument
        Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' Hält den dem Datencontainer zugeordneten Dispatcher
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher

        ''' ----------------------------------------------------------------------------------------------------
        ''' <summary>
        ''' Konstruktor der Klasse
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------------------
        Public Sub New()

            MyBase.New()

            ' This runs after MyBase.New, so any member reached while the base constructor runs
            ' sees Dispatcher as Nothing.
            _Dispatcher = ModelDocument.GetDispatcher()

        End Sub

        ''' ----------------------------------------------------------------------------------------------------
        ''' <summary>
        ''' Erstellt im Bedarfsfall eine neue Daten-Umgebung zur Berechnung von Metadaten-Inhalten.
        ''' </summary>
        '''
        ''' <returns>Die neu erstellte Umgebung</returns>
        ''' ----------------------------------------------------------------------------------------------------
        Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            ' Creates a new GUIMetadataEnvironment bound to this document on every call; nothing
            ' is cached here.
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' The ABFRView constructor creates a fresh ABFRTable from this document, so each call
            ' yields a new table.
            Return New ABFRView(Me)
        End Function

        ''' ----------------------------------------------------------------------------------------------------
        ''' <summary>
        ''' Liefert den dem Datencontainer zugeordneten Dispatcher
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------------------
        Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        ''' ----------------------------------------------------------------------------------------------------
        ''' <summary>
        ''' Liefert, ob der Datencontainer Guicompatible ist
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------------------
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                ' Constant True, independent of whether a dispatcher was found.
                Return True
            End Get
        End Property

    End Class
End Namespace
