' Defines the document registered under the key P6.K174, whose main row container is a K174View
' and whose metadata environment is a GUIMetadataEnvironment bound to this document.
Imports System.ComponentModel
Imports ObroFen.Data
Imports System.Windows.Threading
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel

Namespace P6.K174

    <ModelDocument("P6.K174")> Public Class K174Document
        Inherits BaseTypes.P6.K174.K174Document
        Implements IGUIDataEnvironment

        Private _Dispatcher As Dispatcher

        Public Sub New()
            MyBase.New()
            ' Fetched once after the base constructor has run and never reassigned, so the
            ' Dispatcher property returns this same value on every read.
            _Dispatcher = GetDispatcher()
        End Sub

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K174View(Me)
        End Function

        ReadOnly Property Dispatcher() As Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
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
