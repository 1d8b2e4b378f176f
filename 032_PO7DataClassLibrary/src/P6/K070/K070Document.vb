' Makes the K070 document usable from a GUI. It builds a GUI metadata environment around itself,
' uses a K070View over a new K070Table as its main row container, and exposes a WPF dispatcher.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel

Namespace P6.K070

	<ModelDocumentAttribute("P6.K070")> _
	Partial Public Class K070Document
		Inherits BaseTypes.P6.K070.K070Document
		Implements IGUIDataEnvironment

#Region "IDataEnvironment Implementation"

		Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
			Return New GUIMetadataEnvironment(Me)
		End Function

		Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
			Return New K070View(Me)
		End Function

#End Region

#Region "IGUIDataEnvironment Implementation"

		''' <summary>
		''' Taken from ModelDocument.GetDispatcher() when the document is constructed; the
		''' Dispatcher property returns this field.
		''' </summary>
		Private _Dispatcher As System.Windows.Threading.Dispatcher = ModelDocument.GetDispatcher()

		Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
			Get
				Return _Dispatcher
			End Get
		End Property

#End Region

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

	End Class

End Namespace
