' Top-level document for the P6.POEG model, registered under that key by the ModelDocument
' attribute. Its main row container is a POEGView, which builds the POEGTable and, through it, the
' child tables. Through IGUIDataEnvironment it exposes a dispatcher and a GUI flag that is fixed
' at True.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel

Namespace P6.POEG
    <ModelDocument("P6.POEG")>
    Public Class POEGDocument
        Inherits BaseTypes.P6.POEG.POEGDocument
        Implements IGUIDataEnvironment

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Each call returns a new GUI metadata environment bound to this document.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function

#Region "Row-Container Creation"
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New POEGView(Me)
        End Function

        ''' <summary>
        ''' VB runs this initializer after the base constructor, so GetDispatcher is called once per
        ''' document, and the property then returns that same object for the document's lifetime.
        ''' </summary>
        Private ReadOnly _Dispatcher As System.Windows.Threading.Dispatcher = Specialized.ModelDocument.GetDispatcher
        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property


#End Region

        Public Overrides ReadOnly Property IsGUICompatible As Boolean Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.IsGUICompatible
            Get
                Return True
            End Get
        End Property

    End Class
End Namespace
