' Document registered as "PS.NGEN" that marks itself as GUI-compatible. It supplies a GUI metadata
' environment, uses an NGENView as its main row container, and gives out the dispatcher obtained
' from ModelDocument.GetDispatcher.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports System.Windows.Threading
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace PS.NGEN

    <ModelDocumentAttribute("PS.NGEN")>
    Public Class NGENDocument : Inherits BaseTypes.PS.NGEN.NGENDocument _
        : Implements IGUIDataEnvironment


        ''' <summary>
        ''' Read once by the field initializer when the document is created; the Dispatcher property
        ''' always returns this same instance.
        ''' </summary>
        Private _Dispatcher As Dispatcher = ModelDocument.GetDispatcher()


        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New NGENView(Me)
        End Function

        Public ReadOnly Property Dispatcher As Dispatcher Implements IGUIDataEnvironment.Dispatcher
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
