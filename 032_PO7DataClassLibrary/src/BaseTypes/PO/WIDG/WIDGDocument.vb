' Registers the "PO.WIDG" document. Its main row container is a WIDGView.WIDGTable owned by it,
' and its sealed validation adds no checks.
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel.Server

Namespace BaseTypes.PO.WIDG

<ModelDocumentAttribute("PO.WIDG")>
Public Class WIDGDocument
    Inherits ObroFen.Data.Specialized.ModelDocument

    ''' <summary>
    ''' A shared initializer, so validation column definitions load once, before first use.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()
    End Sub

#Region "Main row container creation"

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New WIDGView.WIDGTable(Me)
    End Function

#End Region

#Region "Consistency checking"

    Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
    End Sub

#End Region

#Region "Missing ref id handling"

    Public Class MissingRefIDHandler

    End Class

#End Region

End Class

End Namespace
