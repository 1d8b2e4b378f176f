' Compiled only under the GUI symbol, this class adds GUI support to the base "PO.AKTE" document.
' It supplies a GUIMetadataEnvironment and an AKTEView as its main row container. Through
' IGUIDataEnvironment it exposes a dispatcher captured once at construction.
#If GUI Then
Imports ObroFen.Data.Specialized

Namespace PO.AKTE

	<Global.ObroFen.ComponentModel.ModelDocumentAttribute("PO.AKTE")> _
	Public Class AKTEDocument
		Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEDocument
		Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

		Public Sub New()
			MyBase.New()
			' Read once, after the base constructor has finished; the Dispatcher property then
			' returns this stored value and never re-reads it.
			_Dispatcher = GetDispatcher()
		End Sub

		Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
			Return New GUIMetadataEnvironment(Me)
		End Function

		Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
			Return New AKTEView(Me)
		End Function

		Private _Dispatcher As System.Windows.Threading.Dispatcher
		Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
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
#End If
