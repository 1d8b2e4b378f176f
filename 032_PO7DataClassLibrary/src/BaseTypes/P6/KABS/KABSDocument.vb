' Registers a model document under the key "P6.KABS" whose main rows are held in a
' KABSView.KABSTable tied to the document, and whose validation does nothing.
Namespace BaseTypes.P6.KABS
<ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.KABS")>
Public Class KABSDocument
  Inherits ObroFen.Data.Specialized.ModelDocument
  ''' <summary>
  ''' The shared initializer calls LoadDefinitions once, when the type is first initialized, before
  ''' any document is created.
  ''' </summary>
  Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()
  Public Sub New()
  End Sub
  Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
    ' Passing Me ties the new table to this document instance.
    Return New KABSView.KABSTable(Me)
  End Function
#Region "Validation"
  ''' <summary>
  ''' Being NotOverridable, this empty override stops derived documents from adding checks here.
  ''' </summary>
  Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)
  End Sub
#End Region
#Region "Connect data views to existing columns"
  Public Class MissingRefIDHandler
    Public Sub New()
    End Sub
  End Class
#End Region
End Class
End Namespace
