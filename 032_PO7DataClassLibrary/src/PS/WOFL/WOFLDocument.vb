' Document type tagged with four ModelDocument keys, which builds a WOFLView as its main row
' container and a GUI metadata environment over itself. It captures a Dispatcher when constructed,
' exposes it through IGUIDataEnvironment, asks for an STA apartment, and holds the currently
' selected ST02 row view.
Imports System.Windows.Threading
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel

Namespace PS.WOFL
<ModelDocumentAttribute("PS.WOFL")>
<ModelDocumentAttribute("PS.WOFLDESIGN")>
<ModelDocumentAttribute("PS.WOFLDOCS")>
<ModelDocumentAttribute("PS.WOFLCODE")>
Public Class WOFLDocument : Inherits BaseTypes.PS.WOFL.WOFLDocument : Implements IGUIDataEnvironment
   ''' <summary>
   ''' Taken from ModelDocument.GetDispatcher during field initialization, before the constructor
   ''' body runs.
   ''' </summary>
   Private _Dispatcher As Dispatcher = ModelDocument.GetDispatcher()

   Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
      Return New ModelDocument.GUIMetadataEnvironment(Me)
   End Function

   Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      Return New WOFLView(Me)
   End Function

   Public ReadOnly Property Dispatcher() As Dispatcher Implements Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
      Get
         Return _Dispatcher
      End Get
   End Property

   Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
         Return True
      End Get
   End Property

   Public Sub New()
      ApartmentState = Threading.ApartmentState.STA
   End Sub

   ''' <summary>
   ''' Plain holder; setting it raises no change notification.
   ''' </summary>
   Private _SelectedST02RowView As WOFLST02View.WOFLST02RowView
   Public Property SelectedST02RowView() As WOFLST02View.WOFLST02RowView
      Get
         Return _SelectedST02RowView
      End Get
      Set(ByVal value As WOFLST02View.WOFLST02RowView)
         _SelectedST02RowView = value
      End Set
   End Property

End Class
End Namespace
