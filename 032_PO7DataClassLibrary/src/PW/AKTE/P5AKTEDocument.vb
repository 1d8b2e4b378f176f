' Supplies the GUI-aware document for the PW.AKTE model. It captures a WPF Dispatcher once at
' construction and exposes it through IGUIDataEnvironment. It also hands out a GUI metadata
' environment and a P5AKTEView as its main row container.
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports System.Windows.Threading
Imports ObroFen.Data.Specialized.Interfaces
Imports PO7DataClassLibrary.PW.AKTE

Namespace PW.AKTE

''' <summary/>
<ModelDocument("PW.AKTE")>
Public Class P5AKTEDocument
	Inherits BaseTypes.PW.AKTE.P5AKTEDocument
	Implements IGUIDataEnvironment


	''' <summary>
	''' Assigned only in the constructor, so Dispatcher keeps whatever value was obtained there for
	''' the life of the document.
	''' </summary>
	Private _Dispatcher As System.Windows.Threading.Dispatcher

	''' <summary/>
	Public Sub New()
		MyBase.new()

		'if the GUI thread has already been initialized, the Dispatcher instance is requested here
		_Dispatcher = ModelDocument.GetDispatcher()
	End Sub

	''' <summary/>
	Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
		Return New ModelDocument.GUIMetadataEnvironment(Me)
	End Function

	''' <summary/>
	Protected Overloads Overrides Function CreateMainRowContainer() As ModelRowContainer
		' The main container is a P5AKTEView, whose constructor builds a fresh P5AKTETable bound
		' to this document.
		Return New P5AKTEView(Me)
	End Function

	''' <summary/>
	Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements IDataEnvironment.Dispatcher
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
