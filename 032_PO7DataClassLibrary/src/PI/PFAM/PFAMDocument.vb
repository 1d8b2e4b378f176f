' Defines the document class that owns the PFAM model. It creates the root PFAMView as its main
' row container and a GUI metadata environment bound to itself. It also captures a dispatcher
' once, at construction, and exposes it through IGUIDataEnvironment.
Imports System.Windows.Threading.Dispatcher
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.Data
Imports ObroFen.ComponentModel


Namespace PI.PFAM
<ModelDocumentAttribute("PI.PFAM")> _
Public Class PFAMDocument
    Inherits BaseTypes.PI.PFAM.PFAMDocument
    Implements IGUIDataEnvironment

    Private _Dispatcher As System.Windows.Threading.Dispatcher


#Region " Construction "

    Public Sub New()
        MyBase.New()
        ' The dispatcher is read here once and never reassigned in this class, so Dispatcher
        ' returns whatever GetDispatcher gave at construction.
        Me._Dispatcher = ModelDocument.GetDispatcher
    End Sub 'New

#End Region

    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function


    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        ' PFAMView(Me) builds a new PFAMTable for this document and wraps it in a view.
        Return New PFAMView(Me)
    End Function 'CreateMainRowContainer


#Region " IGUIDataEnvironment "

    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
        Get
            Return Me._Dispatcher
        End Get
    End Property 'Dispatcher

#End Region

#Region " Compatibility "

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

#End Region


End Class
End Namespace
