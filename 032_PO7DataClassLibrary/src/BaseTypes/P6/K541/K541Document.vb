' Defines a model document registered under the "P6.K541" key; its main row container is a
' K541Table bound to the document, and it adds no validation of its own.
Imports ObroFen
Imports ObroFen.ComponentModel

Imports ObroFen.Data.Specialized
Imports Lib04.NamingExt

Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.Data.ModelDoc


Imports PO7DataClassLibrary.BaseTypes.P6.K541.K541View
Imports PO7DataClassLibrary.ValidationSupport


Namespace BaseTypes.P6.K541
   <ComponentModel.Server.ModelDocument("P6.K541")>
   Public Class K541Document
      Inherits ModelDocument

      ''' <summary>
      ''' Kept so that the shared initializer calls LoadDefinitions once, before the type is first
      ''' used.
      ''' </summary>
      Private Shared ReadOnly _void As Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions

      Public Sub New()
      End Sub

      Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
         Return New K541Table(Me)
      End Function

      ''' <summary>
      ''' Sealed here, so derived documents cannot replace this validation step.
      ''' </summary>
      Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)

      End Sub

      Public Class MissingRefIDHandler

      End Class

   End Class 'K541Document
End Namespace 'PO7DataClassLibrary.BaseTypes.P6.K541
