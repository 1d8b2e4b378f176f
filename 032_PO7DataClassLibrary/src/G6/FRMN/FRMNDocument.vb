' Model document registered as "G6.FRMN" that prepares the base FRMN document for GUI use. It
' captures a dispatcher when constructed and exposes it through IGUIDataEnvironment. Its factory
' overrides return a GUIMetadataEnvironment and an FRMNView, both bound to this document, and it
' reports itself as GUI compatible.
Option Explicit On
Option Strict On

Imports System.Windows.Threading
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace G6.FRMN

    <ModelDocumentAttribute("G6.FRMN")> Public Class FRMNDocument
        Inherits BaseTypes.G6.FRMN.FRMNDocument
        Implements IGUIDataEnvironment

        ''' <summary>
        ''' Assigned once in the constructor and only read afterwards; Dispatcher returns it
        ''' unchanged.
        ''' </summary>
        Private _Dispatcher As Dispatcher

        Public Sub New()

            'Hier muss unterschieden werden, ob wir uns in der BL (kein Disp.) oder der GUI (Disp. vorhanden) befinden.

            _Dispatcher = GetDispatcher()

        End Sub

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer

            Return New FRMNView(Me)
        End Function

#Region "Interfaces"

        ReadOnly Property Dispatcher() As Dispatcher Implements IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return (True)
            End Get
        End Property
#End Region

    End Class

End Namespace
