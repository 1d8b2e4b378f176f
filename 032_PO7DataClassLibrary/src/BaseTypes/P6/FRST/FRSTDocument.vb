' Declares a model document tagged "P6.FRST" whose main rows live in an FRSTTable created for that
' document. Column definitions are loaded through a shared field, and validation is left empty.
Imports ObroFen.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports PO7DataClassLibrary.P6
Imports PO7DataClassLibrary.Support.Entities
Imports PO7DataClassLibrary.DataModel.Schema
Imports PO7DataClassLibrary.Utils.Support.Entities
Imports PO7DataClassLibrary.DataModel.Tables
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.P6.FRST
  <Server.ModelDocument("P6.FRST")>
  Public Class FRSTDocument
    Inherits ModelDocument


    'Forza inizializzazione delle definizioni delle colonne
    Private Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()

    End Sub

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      ' The table receives this document as its owner.
      Return New FRSTView.FRSTTable(Me)
    End Function

    ''' <summary>
    ''' NotOverridable with an empty body, so derived documents cannot add checks here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

    End Sub

    Public Class MissingRefIDHandler
    End Class


  End Class


End Namespace
