' Acts as the IPFD data document for GUI use. It supplies a metadata environment, builds an
' IPFDView as its main row container, and exposes a WPF dispatcher through IGUIDataEnvironment.
#Region "Imports directives"

Imports ObroFen.Data
Imports ObroFen.Data.Specialized

#End Region

Namespace PI.IPFD

<ObroFen.ComponentModel.ModelDocument("PI.IPFD")>
Public Class IPFDDocument
    Inherits BaseTypes.PI.IPFD.IPFDDocument
    Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

#Region "Custom code"

#End Region

#Region "Public statics, constants"

#End Region

#Region "Private statics, constants"

#End Region

    Public Sub New()
        ' The dispatcher is fetched once, here, so the Dispatcher property returns this same
        ' instance every time.
        _Dispatcher = GetDispatcher()
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        ' The metadata environment is built around this document.
        Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        ' Building this view also builds a new root IPFDTable for the document, and its child
        ' tables branch down from there.
        Return New IPFDView(Me)
    End Function

    Private _Dispatcher As System.Windows.Threading.Dispatcher

#Region "IGUIDataEnvironment Members"

    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
        Get
            Return _Dispatcher
        End Get
    End Property

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

End Class

End Namespace
