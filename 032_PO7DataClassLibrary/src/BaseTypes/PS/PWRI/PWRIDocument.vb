' Model document tagged "PS.PWRI" whose main row container is a PWRITable bound to this instance.
Imports ObroFen.ComponentModel.DevComp.Primitives
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data

Namespace BaseTypes.PS.PWRI
  <ModelDocumentAttribute("PS.PWRI")>
  Public Class PWRIDocument
    Inherits ModelDocument

    ''' <summary>
    ''' Shared initializer calls LoadDefinitions once when the type initializes; the field only
    ''' holds the result.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      Return New PWRIView.PWRITable(Me)
    End Function


    ''' <summary>
    ''' Sealed and empty: no subclass can add validation here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As Validation.ValidationContext)
    End Sub

    Public Class MissingRefIDHandler

    End Class
  End Class

End Namespace
