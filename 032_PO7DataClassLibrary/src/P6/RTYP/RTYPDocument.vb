' Provides the GUI-capable document registered as "P6.RTYP", which uses a GUIMetadataEnvironment,
' creates an RTYPView as its main row container and keeps a dispatcher for IGUIDataEnvironment.
Imports System.ComponentModel

Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized.Interfaces

Namespace P6.RTYP

    <ModelDocumentAttribute("P6.RTYP")>
    Public Class RTYPDocument
        Inherits BaseTypes.P6.RTYP.RTYPDocument
        Implements IGUIDataEnvironment


        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer

            Return New RTYPView(Me)

        End Function


        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher

        Public Sub New()
            MyBase.New()
            ' Set after the base constructor has run, so the dispatcher is not yet available while
            ' MyBase.New executes.
            _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


    End Class


End Namespace
