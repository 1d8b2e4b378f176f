' Declares the P6.K121 document. Its main row container is a K121View created for this document,
' and its metadata environment is a GUIMetadataEnvironment around it. The constructor stores the
' dispatcher from GetDispatcher once, and Dispatcher returns it.
Namespace P6.K121

  <ObroFen.ComponentModel.ModelDocumentAttribute("P6.K121")> _
  Public Class K121Document
    Inherits BaseTypes.P6.K121.K121Document
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    Public Sub New()
      MyBase.New()
      _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
    End Sub

#Region "IGUIDataEnvironment"

    Private _Dispatcher As System.Windows.Threading.Dispatcher

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
      Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

#End Region ' IGUIDataEnvironment

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
      Return New K121View(Me)
    End Function

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Returns the value stored by the constructor; nothing else in the class changes it.
    ''' </summary>
    Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property

  End Class ' K121Document

End Namespace
