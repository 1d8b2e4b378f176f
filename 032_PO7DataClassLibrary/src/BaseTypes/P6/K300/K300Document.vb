Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Data

Namespace BaseTypes.P6.K300
  ''' <summary>
  ''' Daten für K300 erfassen.
  ''' </summary>
  <ModelDocumentAttribute("P6.K300")>
  Public Class K300Document
    Inherits ModelDocument

    ' so there are no missing definitions...
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()
    End Sub

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      Return New K300View.K300Table(Me)
    End Function

    ''' <summary>
    ''' Sealed and empty, so subclasses cannot add document-level checks through this override.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
    End Sub

    Public Class MissingRefIDHandler
    End Class

  End Class

End Namespace
