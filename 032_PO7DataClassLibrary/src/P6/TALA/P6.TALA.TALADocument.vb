' Defines the document for the P6.TALA model, registered under that key by its attribute, which
' uses a TALAView as its main row container and creates a new GUIMetadataEnvironment on each
' CreateMetadataEnvironment call. It implements IGUIDataEnvironment through a dispatcher taken
' once when the document is built.
Imports ObroFen.Data.Specialized.ModelDocument
Imports ObroFen.Data
Imports PO7DataClassLibrary.P6.TALA
Imports ObroFen.Data.Specialized
Namespace P6.TALA

    <ObroFen.ComponentModel.ModelDocumentAttribute("P6.TALA")> _
    Public Class TALADocument
        Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.TALADocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' The field initializer calls GetDispatcher a single time, after the base constructor has
        ''' run; Dispatcher then keeps returning that instance.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher = GetDispatcher()

        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New PO7DataClassLibrary.P6.TALA.TALAView(Me)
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
