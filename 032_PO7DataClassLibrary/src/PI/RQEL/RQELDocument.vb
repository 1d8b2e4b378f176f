' Document for the PI.RQEL model that also serves as the GUI data environment. It returns a GUI
' metadata environment for itself, uses a new RQELView as its main row container, and exposes one
' dispatcher.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports System.Windows.Threading
Imports ObroFen.Data.Specialized.Interfaces

Namespace PI.RQEL

<ModelDocument("PI.RQEL")>
Public Class RQELDocument
    Inherits BaseTypes.PI.RQEL.RQELDocument
    Implements IGUIDataEnvironment

    Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
        Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New RQELView(Me)
    End Function


    ''' <summary>
    ''' Captured once when the document is constructed, so every read of Dispatcher returns the same
    ''' instance.
    ''' </summary>
    Private _Dispatcher As Dispatcher = ModelDocument.GetDispatcher()

    Public ReadOnly Property Dispatcher As Dispatcher Implements IGUIDataEnvironment.Dispatcher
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
