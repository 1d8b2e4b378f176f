' Declares the document type registered as "P6.BEAR", whose main row container is a BEARTable
' bound to the document itself. The shared field makes LoadDefinitions run while the class's
' shared members are initialized.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Collections
Imports ObroFen.Collections.Generic
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Imports PO7DataClassLibrary.BaseTypes

Namespace BaseTypes.P6.BEAR
  '''<summary>
  '''This class contains the data of the BEAR document
  '''</summary>
  <ModelDocumentAttribute("P6.BEAR")> _
  Public Class BEARDocument
    Inherits ModelDocument
    Private Shared ReadOnly _void As SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Class MissingRefIDHandler
    End Class

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Sealed and empty, so derived documents cannot add checks through this override.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
    End Sub

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      ' Passing Me ties the new table to this document.
      Return New BEARView.BEARTable(Me)
    End Function
  End Class
End Namespace 'PO7DataClassLibrary.BaseTypes.P6.BEAR
