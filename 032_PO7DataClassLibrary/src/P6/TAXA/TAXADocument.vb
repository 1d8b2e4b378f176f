' A P6.TAXA document with GUI support: it records a dispatcher when constructed, supplies a GUI
' metadata environment, and uses a TAXAView over itself as its main row container.
Imports System.Windows.Threading
Imports ObroFen
Namespace P6.TAXA
<ObroFen.ComponentModel.ModelDocumentAttribute("P6.TAXA")>
Public Class TAXADocument
    Inherits BaseTypes.P6.TAXA.TAXADocument
    Implements Data.Specialized.Interfaces.IGUIDataEnvironment

    Public Sub New()
        MyBase.New()
        ' Captured once at construction, so Dispatcher returns whatever GetDispatcher gave when
        ' this document was created.
        Me._Dispatcher = Data.Specialized.ModelDocument.GetDispatcher
    End Sub

    ''' <summary>
    ''' Metadata is served by a GUI metadata environment wrapping this document.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As Data.Specialized.Interfaces.IDataEnvironment
        Return New Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer
        Return New TAXAView(Me)
    End Function

#Region "GUI Interface"

    Private _Dispatcher As System.Windows.Threading.Dispatcher
    ''' <summary>
    ''' Gets the dispatcher associated to GUI Thread which is handling this resource
    ''' </summary>
    ''' <value>The dispatcher.</value>
    ''' <remarks>Concrete classes should define backfield</remarks>
    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher
        Get
            Return Me._Dispatcher
        End Get
    End Property
    ''' <summary>
    ''' Reported as GUI-compatible without any condition.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

End Class
End Namespace
