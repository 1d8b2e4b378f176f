' Connects the GS.FNBD document to a GUI environment: it captures a dispatcher at construction,
' wraps itself in a metadata environment, and uses an FNBDView as its main row container, which
' builds a fresh FNBDTable for this document.
Imports System.ComponentModel
Imports System.Windows.Threading
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel

Namespace GS.FNBD

    <ModelDocument("GS.FNBD")>
    Public Class FNBDDocument
        Inherits PO7DataClassLibrary.BaseTypes.GS.FNBD.FNBDDocument
        Implements IGUIDataEnvironment


        Public Sub New()
            ' The dispatcher is fetched once, when the document is built, and is then exposed
            ' unchanged through the read-only Dispatcher property.
            _Dispatcher = ModelDocument.GetDispatcher()
        End Sub


        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New FNBDView(Me)
        End Function

        Public ReadOnly Property Dispatcher As Dispatcher Implements IGUIDataEnvironment.Dispatcher

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

    End Class

End Namespace
