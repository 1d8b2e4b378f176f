' Declares the TMPL document. It captures a dispatcher after base construction, reports itself as
' GUI-compatible, and supplies a new TMPLView over itself as its main row container.
Option Explicit On

Imports PO7DataClassLibrary.GS.TMPL
Namespace GS.TMPL
<ObroFen.ComponentModel.ModelDocumentAttribute("GS.TMPL")> _
Public Class TMPLDocument
    Inherits PO7DataClassLibrary.BaseTypes.GS.TMPL.TMPLDocument
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ' Konstruktor
    Public Sub New()
        MyBase.New()

        ' Assigned after MyBase.New returns, so Dispatcher reads Nothing while the base
        ' constructor is still running.
        Me._Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
    End Sub

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        ' Each call creates a new view and passes this document as its argument.
        Return New PO7DataClassLibrary.GS.TMPL.TMPLView(Me)
    End Function

    Private _Dispatcher As System.Windows.Threading.Dispatcher
    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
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
