Imports PO7DataClassLibrary.ValidationSupport
Imports ModelDocument = ObroFen.Data.Specialized.ModelDocument
Imports ModelDocumentAttribute = ObroFen.ComponentModel.Server.ModelDocumentAttribute
Imports ModelRowContainer = ObroFen.Data.ModelRowContainer
Imports ValidationContext = ObroFen.Data.Validation.ValidationContext

Namespace BaseTypes.PO.ROOM
<ModelDocument("PO.ROOM")>
Public Class ROOMDocument
   Inherits ModelDocument

#Region "Deklarationen..."
   Private Shared ReadOnly _void As _
   ObroFen.Common.SystemHelper.Void


   Public Class MissingRefIDHandler

   End Class

#End Region

#Region "Methoden..."
   Shared Sub New()
      ' Runs once per application domain, before first use; the result is kept only in _void.
      _void = ColumnInfoCollectionDefinition.LoadDefinitions()
   End Sub

   Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      Return New ROOMView.ROOMTable(Me)
   End Function

   ''' <summary>
   ''' Sealed and empty, so this document and its subclasses add no validation here.
   ''' </summary>
   Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
   End Sub
#End Region

End Class
End Namespace
