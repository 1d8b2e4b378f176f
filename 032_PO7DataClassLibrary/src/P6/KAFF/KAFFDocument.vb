' Declares the GUI-side document registered under the model name P6.KAFF. Its main row container
' is a KAFFView, and its metadata environment is a GUIMetadataEnvironment over this document. It
' implements IGUIDataEnvironment by handing out the dispatcher it captured at construction.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports System.Windows.Threading

Namespace P6.KAFF
    <ModelDocument("P6.KAFF")>
    Public Class KAFFDocument
        Inherits BaseTypes.P6.KAFF.KAFFDocument
        Implements IGUIDataEnvironment
        Private _Dispatcher As Dispatcher


        Public Sub New()
            MyBase.New()
            ' Captured once here, so Dispatcher keeps returning whatever GetDispatcher gave when
            ' the document was created.
            _Dispatcher = ModelDocument.GetDispatcher()
        End Sub


        Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function


        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New KAFFView(Me)
        End Function


        ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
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
