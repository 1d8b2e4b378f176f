' Defines the model document registered as "P6.K035", which uses a K035View.K035Table bound to
' itself as its main row container.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Validation
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.P6.K035
<ModelDocument("P6.K035")>
   Public Class K035Document
      Inherits ObroFen.Data.Specialized.ModelDocument

      ''' <summary>
      ''' Initializing this shared field calls ColumnInfoCollectionDefinition.LoadDefinitions once
      ''' per type, before the class is first used.
      ''' </summary>
      Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

      Public Class MissingRefIDHandler

      End Class
      Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
         Return New K035View.K035Table(Me)
      End Function
      Public Sub New()

      End Sub
      ''' <summary>
      ''' Sealed, so derived documents cannot replace this validation step.
      ''' </summary>
      Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

      End Sub


   End Class


End Namespace
