Option Strict On
Option Explicit On
Option Infer On

Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.P6
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Specialized
Imports ObroFen.Threading
Imports ModelDocument = ObroFen.Data.Specialized.ModelDocument

Namespace BaseTypes.P6.BUBE
''' <summary>A class holding the tabular data for the P6.BUBE MODEL</summary>
<ModelDocumentAttribute("P6.BUBE")> _
Public Class BUBEDocument
    Inherits ModelDocument

    ' Use the ValidationInitializer to load the definitions before this class
    ' is really used for the first time
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        ' The document's main row container is a BUBE table bound to this document.
        Return New BUBEView.BUBETable(Me)
    End Function

    ''' <summary>
    ''' Empty and NotOverridable, so no document-level validation runs here, and derived classes
    ''' cannot add any by overriding.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)

    End Sub

    Public Class MissingRefIDHandler

    End Class

End Class
End Namespace
