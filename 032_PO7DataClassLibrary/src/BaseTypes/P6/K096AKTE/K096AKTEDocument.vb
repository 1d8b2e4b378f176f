' Defines a model document whose main row container is a K096AKTETable tied to this document, with
' validation left empty.
Namespace BaseTypes.P6.K096AKTE
<ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.K096AKTE")>
Public Class K096AKTEDocument
  Inherits ObroFen.Data.Specialized.ModelDocument

  ''' <summary>
  ''' Shared initializer runs LoadDefinitions once, when the type is first initialized, before any
  ''' instance is constructed.
  ''' </summary>
  Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = Global.PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

  Public Sub New()

  End Sub

  Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer

    ' The table receives this document as its constructor argument.
    Return New K096AKTEView.K096AKTETable(Me)

  End Function

  ''' <summary>
  ''' Sealed and empty, so derived documents cannot add checks here.
  ''' </summary>
  Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
    ' Hier nur noch Plausi, deren Fehler in Plausibilisierungsliste
    ' aufgenommen werden sollen

  End Sub

  Public Class MissingRefIDHandler

    Public Sub New()

    End Sub

  End Class

End Class
End Namespace
