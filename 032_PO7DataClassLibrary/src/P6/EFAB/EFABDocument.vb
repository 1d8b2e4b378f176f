' Declares the concrete EFAB document, which creates an EFABView as its main row container and a
' GUI metadata environment over itself. It also exposes a dispatcher captured when the instance is
' constructed.
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6.EFAB

Namespace P6.EFAB

    ''' <summary>
    ''' Registers the document under the key "P6.EFAB".
    ''' </summary>
    <ModelDocumentAttribute("P6.EFAB")>
    Public Class EFABDocument
        Inherits BaseTypes.P6.EFAB.EFABDocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A new environment wrapping this document is built on each call.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New EFABView(Me)
        End Function

        ''' <summary>
        ''' The field initializer fetches the dispatcher once, during construction, and the
        ''' Dispatcher property returns that stored value from then on.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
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
