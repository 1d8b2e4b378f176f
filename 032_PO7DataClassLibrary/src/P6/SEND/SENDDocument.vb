' Marks this GUI-capable document with the model-document key P6.SEND, keeps the dispatcher it
' obtains at construction, and makes a SENDView its main row container.
Imports System.Windows.Threading
Imports ObroFen

Namespace P6.SEND

    <ObroFen.ComponentModel.ModelDocumentAttribute("P6.SEND")>
    Public Class SENDDocument
        Inherits BaseTypes.P6.SEND.SENDDocument
        Implements Data.Specialized.Interfaces.IGUIDataEnvironment
        Private _Dispatcher As Dispatcher
        Public Sub New()
            MyBase.New()
            ' Assigned only after MyBase.New returns, so Dispatcher yields Nothing if it is read
            ' during the base constructor.
            _Dispatcher = Data.Specialized.ModelDocument.GetDispatcher
        End Sub
        Public Overrides Function CreateMetadataEnvironment() As Data.Specialized.Interfaces.IDataEnvironment
            Return New Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' Each call builds a new SENDView, which in turn creates a new SENDTable for this
        ''' document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New SENDView(Me)
        End Function
        Public ReadOnly Property Dispatcher As Dispatcher Implements Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property
        Public Overrides ReadOnly Property IsGUICompatible As Boolean Implements Data.Specialized.Interfaces.IGUIDataEnvironment.IsGUICompatible
            Get
                Return True
            End Get
        End Property

    End Class


End Namespace
