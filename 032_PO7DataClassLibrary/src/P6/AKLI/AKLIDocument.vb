' A document for AKLI data with GUI support. It captures a dispatcher when constructed and exposes
' it through IGUIDataEnvironment, supplies a GUI metadata environment that wraps itself, and uses
' a new AKLIView as its main row container.
Namespace P6.AKLI

''' <summary>
''' Diese Klasse stellt das Dokument für die Daten des Typs AKLI mit Oberflächenunterstützung bereit.
''' </summary>
<ObroFen.ComponentModel.ModelDocumentAttribute("P6.AKLI")>
Public Class AKLIDocument
    Inherits BaseTypes.P6.AKLI.AKLIDocument
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    Private _Dispatcher As System.Windows.Threading.Dispatcher

    Public Sub New()
        ' The dispatcher is read once, at construction, and the Dispatcher property always returns
        ' this same instance.
        _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        ' An AKLIView built from a document creates its own AKLITable over that document.
        Return New AKLIView(Me)
    End Function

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

End Namespace
