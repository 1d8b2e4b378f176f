' Registers the PS.HISTCNTX document type through the ModelDocument attribute and roots it in a
' HISTCNTXView, which builds the HISTCNTX table tree. It exposes the Dispatcher obtained at
' construction through IGUIDataEnvironment and supplies a GUIMetadataEnvironment for metadata.
Imports System.Windows.Threading
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel

Namespace PS.HISTCNTX

    <ModelDocument("PS.HISTCNTX")> _
    Public Class HISTCNTXDocument
        Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXDocument
        Implements IGUIDataEnvironment

        Public Sub New()
            MyBase.New()
            ' Captured once, after the base constructor has run; the Dispatcher property returns
            ' this same reference from then on.
            Me._Dispatcher = ModelDocument.GetDispatcher()
        End Sub

        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New HISTCNTXView(Me)
        End Function


        Private _Dispatcher As Dispatcher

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
