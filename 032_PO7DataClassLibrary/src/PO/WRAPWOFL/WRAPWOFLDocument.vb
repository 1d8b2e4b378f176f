' Compiled only under the GUI symbol, this class adds GUI support to the base "PO.WRAPWOFL"
' document. It supplies a GUIMetadataEnvironment and uses a WRAPWOFLView as its main row
' container. Through IGUIDataEnvironment it exposes a dispatcher stored at construction.
#If GUI Then
Imports ObroFen.Data.Specialized

Namespace PO.WRAPWOFL

	<Global.ObroFen.ComponentModel.ModelDocumentAttribute("PO.WRAPWOFL")> _
	Public Class WRAPWOFLDocument
		Inherits PO7DataClassLibrary.BaseTypes.PO.WRAPWOFL.WRAPWOFLDocument
		Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

		Public Sub New()
			MyBase.New()
			' Captured once, after the base constructor has run, and returned unchanged by the
			' Dispatcher property.
			_Dispatcher = GetDispatcher()
		End Sub

		Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
			Return New GUIMetadataEnvironment(Me)
		End Function

		Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
			Return New WRAPWOFLView(Me)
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
