' Registers one document class under four PS.WOFL names; it uses a WOFLView.WOFLTable built with
' itself as its main row container and does no validation of its own.
Imports ObroFen
Imports ObroFen.ComponentModel.Server

Namespace BaseTypes.PS.WOFL

  <ModelDocument("PS.WOFL")> _
  <ModelDocument("PS.WOFLDESIGN")> _
  <ModelDocument("PS.WOFLDOCS")> _
  <ModelDocument("PS.WOFLCODE")> _
  Public Class WOFLDocument
    Inherits ObroFen.Data.Specialized.ModelDocument
    ''' <summary>
    ''' Calls LoadDefinitions once, when the type is initialised.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()
      MyBase.New()
    End Sub

    Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer
      Return New WOFLView.WOFLTable(Me)
    End Function

    Protected NotOverridable Overrides Sub Validate(ByVal vc As Data.Validation.ValidationContext)
    End Sub

    Public Class MissingRefIDHandler
    End Class

  End Class

End Namespace
