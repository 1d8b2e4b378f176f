' Registers HISTDocument as the model document for "PO.HIST" and gives it a HISTTable as its main
' row container. Validation is overridden with an empty body that subclasses cannot replace.
Imports ObroFen.Data
Imports ObroFen.Common
Imports ObroFen.DataExtensions
Imports ObroFen.DataUtilities
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Validation
Imports ObroFen.Multilingual
Imports ETWLogging

Namespace BaseTypes.PO.HIST

  <ObroFen.ComponentModel.Server.ModelDocument("PO.HIST")>
  Partial Public Class HISTDocument
    Inherits ModelDocument

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      ' The document-taking constructor also builds the child tables and their relations.
      Return New BaseTypes.PO.HIST.HISTView.HISTTable(Me)
    End Function

    Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
    End Sub

    Public Class MissingRefIDHandler

    End Class

  End Class

End Namespace
