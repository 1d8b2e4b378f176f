' Declares the PS.CMIS model document, whose main row container is a CMISTable bound to this
' document and whose validation step is sealed and empty.
Option Strict Off
Option Explicit On 

Namespace BaseTypes.PS.CMIS

<ObroFen.ComponentModel.Server.ModelDocumentAttribute("PS.CMIS")> _
Public Class CMISDocument

  Inherits ObroFen.Data.Specialized.ModelDocument


  ''' <summary>
  ''' Column definitions load once, when this type's shared members are first initialized.
  ''' </summary>
  Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

  Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
    Return New CMISView.CMISTable(Me)
  End Function
  Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)

  End Sub


  Public Class MissingRefIDHandler

  End Class
End Class
End Namespace
