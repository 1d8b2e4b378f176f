' Declares the document type registered as "PO.XDOC", whose main rows are held in an XDOCTable.
' Each new document is flagged as a composite list table, and initializing the type loads the
' shared column info definitions.
Imports PO7BaseDefinitions1
Imports PO7BaseInterfaces1
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Interfaces
Imports ObroFen.Interfaces.Common
Imports ObroFen.Interfaces.Server
Imports ObroFen.ComponentModel.Server
Imports System.Diagnostics.CodeAnalysis
Imports PatConstants

Imports ObroFen.Modules.Interface.Common
Imports ObroFen.Collections
Imports ObroFen.Modules.Controls.Common
Imports ObroFen.Modules

Namespace BaseTypes.PO.XDOC
  <ModelDocument("PO.XDOC")>
  Public Class XDOCDocument
    Inherits ObroFen.Data.Specialized.ModelDocument

    ''' <summary>
    ''' Kept only so that LoadDefinitions runs once, when the shared fields of this type are
    ''' initialized.
    ''' </summary>
    Private  Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub   New()
      ExtendedProperties("CompositeListTable") = True
    End Sub

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
      Return New XDOCView.XDOCTable(Me)
    End Function

    ''' <summary>
    ''' Sealed and empty, so documents of this type and of any subclass run no checks of their own
    ''' here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
    End Sub


    Public Class MissingRefIDHandler

    End Class
  End Class
End Namespace
