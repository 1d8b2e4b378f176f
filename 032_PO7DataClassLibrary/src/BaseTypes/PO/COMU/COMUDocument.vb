' Defines the document type registered as "PO.COMU". Its main row container is a COMUTable created
' with the document as owner, and the constructor sets the CompositeListTable extended property to
' True. The shared _void field calls LoadDefinitions once, while the type initializes. Validate is
' sealed and does nothing.
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Common



Namespace BaseTypes.PO.COMU

<ModelDocumentAttribute("PO.COMU")> _
Public Class COMUDocument
 Inherits ObroFen.Data.Specialized.ModelDocument
  Private Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions() ' Ensure, that mapping information has been registered
#Region " Constructor "
  Public Sub New()
    ExtendedProperties("CompositeListTable") = True
  End Sub
#End Region
#Region " Overrides "
  Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
    Return New COMUView.COMUTable(Me)
  End Function
  Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
  End Sub
#End Region

#Region "Nested Classes"


  Public Class MissingRefIDHandler
    Public Sub New()

    End Sub

  End Class

#End Region

End Class
End Namespace
