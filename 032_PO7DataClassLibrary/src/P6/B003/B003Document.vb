' Defines the document class tagged with the key "P6.B003". It supplies a GUIMetadataEnvironment
' built on itself and uses a B003View as its main row container, and that view creates a fresh
' B003Table for this document. It also exposes a dispatcher that is fetched once, in the
' constructor.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace P6.B003
    <ObroFen.ComponentModel.ModelDocument("P6.B003")>
    Public Class B003Document
        Inherits PO7DataClassLibrary.BaseTypes.P6.B003.B003Document
        Implements IGUIDataEnvironment

        Private _Dispatcher As System.Windows.Threading.Dispatcher

        Public Sub New()
            MyBase.New()
            ' This is fetched once per document; the Dispatcher property returns this same
            ' reference, and nothing in this class reassigns it.
            _Dispatcher = ModelDocument.GetDispatcher()
        End Sub

        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
        End Function
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New B003View(Me)
        End Function
        ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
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
