Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.Common.Catalog
Imports ObroFen.Common
Imports ObroFen.Common.SystemHelper.CollectionHelper
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.P6.IDSF
  <ModelDocument("P6.IDSF")>
  Public Class IDSFDocument
    Inherits ModelDocument
    ' the purpose of the void object is to ensure the validation file is loaded
    ' The name "_void" ensures "strict" checking in the development environment
    Private Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions

    ''' <summary>
    ''' Creating the first instance runs the shared initializer, so column definitions are loaded
    ''' before any document of this type exists.
    ''' </summary>
    Public Sub New()
      'intentionally left blank
    End Sub
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      ' The table is handed this document as its owner.
      Return New IDSFView.IDSFTable(Me)
    End Function
    ''' <summary>
    ''' Marked NotOverridable so no derived document type can restore the base validation.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
      'redefined and 'intentionally' left blank to avoid the base functions from beeing called 
    End Sub

    Public Class MissingRefIDHandler
    End Class
  End Class
End Namespace
