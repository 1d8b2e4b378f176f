' Declares the document registered as P6.AGEB with GUI support. Metadata comes from a
' GUIMetadataEnvironment over this document, and the main row container is an AGEBView. The
' dispatcher exposed through IGUIDataEnvironment is fetched once, when each instance is created.
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized.Interfaces

''' <summary>
''' Document AGEBDocument vom Typ P6.AGEB
''' </summary>
''' <remarks></remarks>
Namespace P6.AGEB

	<ModelDocument("P6.AGEB")> _
	Public Class AGEBDocument
		Inherits PO7DataClassLibrary.BaseTypes.P6.AGEB.AGEBDocument
		Implements IGUIDataEnvironment

		Public Overrides Function [CreateMetadataEnvironment]() As IDataEnvironment
			Return New GUIMetadataEnvironment(Me)
		End Function

		Protected Overrides Function [CreateMainRowContainer]() As ModelRowContainer
			Return New AGEBView(Me)
		End Function

		''' <summary>
		''' The field initializer stores the dispatcher at construction, and the Dispatcher property
		''' always returns that stored value.
		''' </summary>
		Private _Dispatcher As System.Windows.Threading.Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()

		Public ReadOnly Property [Dispatcher]() As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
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
