Namespace BaseTypes.P6.KOVE

  ' das Modell heißt allgemein Chain. Es gibt verschiedene Varianten 
  ' (KIVE. KOVE, KOMB), die sich dann über eine Konstante unterscheiden als Container-Design-Typ
  <ObroFen.ComponentModel.Server.ModelDocument("P6.KOVE")>
  Public Class KOVEDocument
    Inherits ObroFen.Data.Specialized.ModelDocument

    ''' <summary>
    ''' The shared initializer runs LoadDefinitions once, when the type is first used; the field
    ''' only holds its result so the call happens.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
      ' The main rows live in a KOVETable tied to this document.
      Return New Global.PO7DataClassLibrary.BaseTypes.P6.KOVE.KOVEView.KOVETable(Me)
    End Function

    ''' <summary>
    ''' NotOverridable, so subclasses cannot replace this validation.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
      ' eigene Validierung (durch den Nutzer)
    End Sub


    Public Class MissingRefIDHandler

    End Class


  End Class

End Namespace
