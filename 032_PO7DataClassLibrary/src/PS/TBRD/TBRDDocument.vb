' Binds the TBRD document to GUI use: it reports GUI compatibility, serves a dispatcher through
' IGUIDataEnvironment, and creates a GUIMetadataEnvironment and a new TBRDView, holding a freshly
' built TBRDTable, as its main row container.
Imports System.ComponentModel
Imports System.Windows.Threading
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel


Namespace PS.TBRD
<ModelDocumentAttribute("PS.TBRD")> _
  Public Class TBRDDocument
      Inherits BaseTypes.PS.TBRD.TBRDDocument
    Implements IGUIDataEnvironment


#Region "FIELDS"

    ''' <summary>
    ''' Read once from ModelDocument.GetDispatcher at construction and returned unchanged by the
    ''' Dispatcher property.
    ''' </summary>
    Private _Dispatcher As Dispatcher = ModelDocument.GetDispatcher()

#End Region

#Region "FUNCTIONS"

    Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment

      Return New GUIMetadataEnvironment(Me)

    End Function

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer

      Return New TBRDView(Me)

    End Function

#End Region

#Region "PROPERTIES"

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
#End Region

  End Class

End Namespace
