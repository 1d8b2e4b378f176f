' Declares the K067 document for GUI use. It captures a dispatcher when built and exposes it
' through IGUIDataEnvironment. It also supplies a GUI metadata environment and creates a K067View
' as its main row container.
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized.Interfaces

Namespace P6.K067
  <ModelDocumentAttribute("P6.K067")> _
  Public Class K067Document


    Inherits PO7DataClassLibrary.BaseTypes.P6.K067.K067Document
    Implements IGUIDataEnvironment

    Private _Dispatcher As System.Windows.Threading.Dispatcher

    Public Sub New()

      ' Taken once at construction, so Dispatcher returns whatever ModelDocument.GetDispatcher
      ' gave at that moment.
      _Dispatcher = ModelDocument.GetDispatcher()

    End Sub

    Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment

      Return New ModelDocument.GUIMetadataEnvironment(Me)

    End Function

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer

      ' The view's constructor builds a new K067Table for this document.
      Return New K067View(Me)

    End Function

    Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher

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
