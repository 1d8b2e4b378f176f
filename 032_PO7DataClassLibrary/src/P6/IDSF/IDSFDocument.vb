' Is the model document for the IDSF data, tagged with the model name "P6.IDSF". It builds its
' main container as an IDSFView over the document and its metadata environment as a GUI
' environment. It also exposes a dispatcher, taken once per instance, for GUI use.
Option Explicit On
Option Strict On

Imports PatConstants.Meldungen.P6
Imports ObroFen.Data

Namespace P6.IDSF
<ObroFen.ComponentModel.ModelDocumentAttribute("P6.IDSF")> _
Public Class IDSFDocument
    Inherits BaseTypes.P6.IDSF.IDSFDocument
    Implements Specialized.Interfaces.IGUIDataEnvironment

    ''' <summary>
    ''' Runs as a field initializer, so each document keeps the dispatcher obtained at construction.
    ''' </summary>
    Private _Dispatcher As System.Windows.Threading.Dispatcher = Specialized.ModelDocument.GetDispatcher()

    Public Overrides Function CreateMetadataEnvironment() As Specialized.Interfaces.IDataEnvironment
        Return New Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New IDSFView(Me)
    End Function

    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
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
End Namespace
