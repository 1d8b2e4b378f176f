' Declares the model document registered under "PS.MBAR", whose main row container is an MBARTable
' bound to this document. A shared field runs ColumnInfoCollectionDefinition.LoadDefinitions
' during type initialization, and Validate is sealed against further overriding but performs no
' checks.
Imports ObroFen.Data
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Common.StringHlp
Imports ObroFen.Common.SystemHelper
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.PS.MBAR
  '==================================================================
  <ModelDocument("PS.MBAR")>
  Public Class MBARDocument 'xgen
    '==================================================================
    Inherits ModelDocument
    ''' <summary>
    ''' The field is never read in this class; its initializer exists only to make LoadDefinitions
    ''' run once for the type.
    ''' </summary>
    Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New() 'xgen
      MyBase.New() 'xgen
    End Sub
    ''' <summary>
    ''' The table receives this document, so its rows belong to it.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer 'xgen overridable
      Return New MBARView.MBARTable(Me) 'xgen overridable
    End Function 'xgen overridable

    '==================================================================
    Public Class MissingRefIDHandler
    '==================================================================
    End Class
    '==================================================================

    Protected NotOverridable Overrides Sub Validate(vc As ValidationContext) 'xgen
      'Alle Änderungen außerhalb des _gen - Codes einfügen - niemals im _gen code machen!

    End Sub

  End Class 'xgen
End Namespace 'xgen
