' Defines the document for the P6.SREC model, registered under that key by its attribute, which
' builds an SRECView as its main row container and a GUIMetadataEnvironment on each
' CreateMetadataEnvironment call. It implements IGUIDataEnvironment by exposing a dispatcher
' captured when the document is created.
Imports ObroFen.Data.Specialized.ModelDocument
Imports ObroFen.Data
Imports PO7DataClassLibrary.P6.SREC
Imports ObroFen.Data.Specialized
Namespace P6.SREC

    <ObroFen.ComponentModel.ModelDocumentAttribute("P6.SREC")> _
    Public Class SRECDocument
        Inherits PO7DataClassLibrary.BaseTypes.P6.SREC.SRECDocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' GetDispatcher runs once, as a field initializer after the base constructor; every later
        ''' read of Dispatcher returns this same object.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher = GetDispatcher()

        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New PO7DataClassLibrary.P6.SREC.SRECView(Me)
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
