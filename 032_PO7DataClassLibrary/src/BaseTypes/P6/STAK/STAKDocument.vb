' Registers a document type under "P6.STAK" whose main row container is a STAKTable, with
' validation sealed and performing no checks.
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.STAK
  <ObroFen.ComponentModel.Server.ModelDocument("P6.STAK")>
  Public Class STAKDocument
    Inherits ObroFen.Data.Specialized.ModelDocument

    ''' <summary>
    ''' Loading runs once, when STAKDocument's shared fields are initialized.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()

    End Sub

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
      Return New STAKView.STAKTable(Me)
    End Function

    Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
    End Sub

    Public Class MissingRefIDHandler
      Public Sub New()
      End Sub
    End Class
  End Class
End Namespace
