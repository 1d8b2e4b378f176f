' Defines the GUI-capable document for K422. It supplies a GUIMetadataEnvironment built around
' itself and makes a K422View over this document its main row container. It also captures a
' dispatcher once at construction, which the Dispatcher property returns unchanged for the
' document's lifetime, and it reports itself as GUI compatible.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.K422
    <ObroFen.ComponentModel.ModelDocument("P6.K422")>
    Public Class K422Document
        Inherits BaseTypes.P6.K422.K422Document
        Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K422View(Me)
        End Function

        Private ReadOnly _Dispatcher As Windows.Threading.Dispatcher = GetDispatcher()

        Public ReadOnly Property Dispatcher As Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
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
