' Defines the RENNETO document, registered under the model name "P6.RENNETO". It supplies a GUI
' metadata environment and uses a RENNETOView over a new RENNETOTable as its main row container.
' It keeps the dispatcher it obtains at construction for the IGUIDataEnvironment interface.
Imports System
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Forms
Imports ObroFen.Data
Imports ObroFen.Data.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports PO7DataClassLibrary.P6.AKLI
Imports PO7DataClassLibrary.P6.RENNETO
Imports System.Windows.Threading

Namespace P6.RENNETO
  <ModelDocument("P6.RENNETO")> _
  Partial Public Class RENNETODocument
    Inherits BaseTypes.P6.RENNETO.RENNETODocument
    Implements IGUIDataEnvironment

    ''' <summary>
    ''' Set once in the constructor and only read afterwards.
    ''' </summary>
    Private _Dispatcher As Dispatcher

    #Region "Document Interface"

    Public Sub New()
      MyBase.New()
      ' The dispatcher is captured during construction, so the Dispatcher property returns the one
      ' obtained at that moment.
      _Dispatcher = GetDispatcher()
    End Sub

    ''' <summary>
    ''' Each call creates a new GUIMetadataEnvironment bound to this document.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
      Return New GUIMetadataEnvironment(Me)
    End Function

    ''' <summary>
    ''' The main container is a new RENNETOView over a new RENNETOTable that belongs to this document.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
      Return New RENNETOView(Me)
    End Function

    ''' <summary>
    ''' Returns the dispatcher stored at construction. It is never re-read from GetDispatcher.
    ''' </summary>
    Public ReadOnly Property Dispatcher As Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property

    #End Region

    #Region "IGUICompatible Interface"

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    #End Region

  End Class

End Namespace
