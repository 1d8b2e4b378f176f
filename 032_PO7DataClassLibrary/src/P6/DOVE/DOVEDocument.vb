' Provides the GUI document for DOVE data: it carries a dispatcher for the GUI environment,
' supplies a GUI metadata environment, and makes a DOVEView the main row container, which in turn
' builds the DOVE table tree.
Option Strict On
Option Infer Off

Imports System.Windows.Threading
Imports PO7DataClassLibrary.P6.DOVE
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel

Namespace P6.DOVE
    <ModelDocumentAttribute("P6.DOVE")>
    Public Class DOVEDocument
        Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEDocument
        Implements IGUIDataEnvironment
        ''' <summary>
        ''' Set once from GetDispatcher when the document is constructed and readonly afterwards, so
        ''' the Dispatcher property returns the same instance for the document's lifetime.
        ''' </summary>
        Private ReadOnly _Dispatcher As Dispatcher = GetDispatcher()


        ''' <summary>
        ''' Die owning Gui dispatcher unter welchem das DataEnvironment laufen soll
        ''' </summary>
        Public ReadOnly Property Dispatcher() As Dispatcher Implements IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New DOVEView(Me)
        End Function
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
    End Class
End Namespace
