Imports PatConstants
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.PS.FILTCTRL

<ModelDocumentAttribute("PS.FILTCTRL")>
Public Class FILTCTRLDocument
    Inherits ObroFen.Data.Specialized.ModelDocument

#Region " Resource handling "
    Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()
#End Region

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New FILTCTRLView.FILTCTRLTable(Me)
    End Function

    Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
    End Sub

#Region "data constraints"
    Public Class MissingRefIDHandler
    End Class
#End Region

End Class

End Namespace
