' Declares the GUI-side document registered as P6.KOMU. It creates a KOMUView as its main row
' container and wraps itself in a GUIMetadataEnvironment for metadata. Through IGUIDataEnvironment
' it exposes the dispatcher it captures once when constructed.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports System.Windows.Threading


Namespace P6.KOMU

    <ModelDocument("P6.KOMU")>
    Public Class KOMUDocument
        Inherits BaseTypes.P6.KOMU.KOMUDocument
        Implements IGUIDataEnvironment
        Private _Dispatcher As Dispatcher


        Public Sub New()
            MyBase.New()
            ' Fetched only here, so the Dispatcher property never changes after construction.
            _Dispatcher = ModelDocument.GetDispatcher()
        End Sub


        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function


        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New KOMUView(Me)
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
