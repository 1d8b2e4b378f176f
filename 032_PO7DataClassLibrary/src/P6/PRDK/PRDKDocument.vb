Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports System.Windows.Threading
Imports PO7DataClassLibrary.BaseTypes.P6.PRDK


Namespace P6.PRDK

  ''' <summary>
  ''' A model document for table PRDK.
  ''' </summary>
  <ModelDocument("P6.PRDK")> _
  Public Class PRDKDocument
    Inherits BaseTypes.P6.PRDK.PRDKDocument
    Implements IGUIDataEnvironment
        
		' designtime created subclass: top view and table


#Region "Metadata"

    ''' <summary>
    ''' Create a metadata environment to store table and column metadata.
    ''' </summary>
    ''' <remarks>The metadata environment is set as MetaEnvironment property.</remarks>
    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
      ' The new environment is bound to this document.
      Return New ModelDocument.GUIMetadataEnvironment(Me)
    End Function

#End Region

    ''' <summary>
    ''' Each call builds a new PRDKView, and with it a new PRDKTable, for this document.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
			Return New PRDKView(Me)
    End Function

		''' <summary>
		''' Fetched once when the document is constructed. The property returns this same instance
		''' from then on.
		''' </summary>
		Private ReadOnly _Dispatcher As Dispatcher = ModelDocument.GetDispatcher()
		<CLSCompliant(False)> _
    Public ReadOnly Property Dispatcher() As Dispatcher Implements IGUIDataEnvironment.Dispatcher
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
