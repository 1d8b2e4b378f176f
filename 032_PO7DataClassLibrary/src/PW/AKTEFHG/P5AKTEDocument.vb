Imports System.Windows.Threading
Imports System.ComponentModel.Design
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace PW.AKTEFHG

   ''' <summary>
   ''' Globaler Datencontainer für Daten in der Tabelle 'PW.AKTE'
   ''' </summary>
   <ObroFen.ComponentModel.ModelDocumentAttribute("PW.AKTE")> _
   Public Class P5AKTEDocument
      Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.P5AKTEDocument
      Implements IGUIDataEnvironment

#Region "Data Environment Definition and Callmanagement"

      ''' <summary>
      ''' Die Verbindung zum GUI
      ''' </summary>
      ''' <remarks>ich hab alles versucht ... es geht nicht anders ...
      ''' </remarks>
      Private _Dispatcher As Windows.Threading.Dispatcher = GetDispatcher()
      ''' <summary>
      ''' The value is captured once by the field initializer when the document is built. Nothing in
      ''' this class reassigns it, so it stays fixed for the document's lifetime.
      ''' </summary>
      Public ReadOnly Property Dispatcher As Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
         Get
            Return Me._Dispatcher
         End Get
      End Property

      ''' <summary>
      ''' Erzeugt eine explizite Erweiterung der FeldMetaInfo-Konfiguration um weitere UI-Elemente
      ''' </summary>
      ''' <returns>Eine Instanz einer realen MetaInfo- Anpassung/Erweiterung</returns>
      Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
         ' Each call returns a new environment bound to this document; nothing is cached.
         Return New GUIMetadataEnvironment(Me)
      End Function

#End Region

#Region "Standard extensions for Document-specific Views"

      ''' <summary>
      ''' The main container is a P5AKTEView over a fresh P5AKTETable of this document.
      ''' </summary>
      Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
         Return New P5AKTEView(Me)
      End Function

      Public Overrides ReadOnly Property IsGUICompatible() As Boolean
         Get
            Return True
         End Get
      End Property

#End Region

   End Class

End Namespace
