' Defines the document registered under the "P6.HOCD" key by ModelDocumentAttribute. It captures a
' dispatcher when constructed and exposes it through IGUIDataEnvironment. It also supplies a
' GUIMetadataEnvironment bound to itself and uses an HOCDView as its main row container.
Namespace P6.HOCD

<ObroFen.ComponentModel.ModelDocumentAttribute("P6.HOCD")>
Public Class HOCDDocument
    Inherits PO7DataClassLibrary.BaseTypes.P6.HOCD.HOCDDocument
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    Private _Dispatcher As System.Windows.Threading.Dispatcher

    Public Sub New()
        MyBase.New()
        ' The dispatcher is fetched once here, and the Dispatcher property returns that same
        ' instance afterwards.
        _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New HOCDView(Me)
    End Function

    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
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
