' Binds the SCED document to GUI use: it reports GUI compatibility, serves a dispatcher through
' IGUIDataEnvironment, and creates a GUIMetadataEnvironment and a new SCEDView as its main row
' container. It also overrides CreateJobsCore to wrap job data in a document of its own.
Imports System.ComponentModel
Imports System.Windows.Threading
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel


Namespace PS.SCED
<ModelDocumentAttribute("PS.SCED")> _
  Public Class SCEDDocument
      Inherits BaseTypes.PS.SCED.SCEDDocument
    Implements IGUIDataEnvironment


#Region "FIELDS"

    ''' <summary>
    ''' Captured once at construction from ModelDocument.GetDispatcher; the Dispatcher property
    ''' returns it.
    ''' </summary>
    Private _Dispatcher As Dispatcher = ModelDocument.GetDispatcher()

#End Region

#Region "FUNCTIONS"

    Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment

      Return New GUIMetadataEnvironment(Me)

    End Function

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer

      Return New SCEDView(Me)

    End Function

    ''' <summary>
    ''' Wraps the given DataSet in a new UniversalDocument under the fixed name JOBS.
    ''' </summary>
    Protected Overrides Function CreateJobsCore(ByVal jobs As DataSet) As ObroFen.Data.Specialized.Server.UniversalDocument

      Return New UniversalDocument(jobs, "JOBS")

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
