' Declares the document registered as "P6.KAFF". Its main row container is a KAFFTable bound to
' the document. The shared _void field makes LoadDefinitions run once, when the type is
' initialized, before any instance exists. Validate is sealed and adds no checks.
Imports ObroFen

Namespace BaseTypes.P6.KAFF

  <ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.KAFF")>
  Public Class KAFFDocument
    Inherits ObroFen.Data.Specialized.ModelDocument

    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()
      MyBase.New()


    End Sub

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
      Return New KAFFView.KAFFTable(Me)
    End Function

    Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)
      '//--- BeginUserSection Validate
      '//--- End of user code
    End Sub

    Public Class MissingRefIDHandler

    End Class

  End Class

End Namespace
