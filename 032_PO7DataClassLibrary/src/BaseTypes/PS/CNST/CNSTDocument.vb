' Declares the document type marked with the ModelDocument attribute "PS.CNST". Its main rows live
' in a CNSTView.CNSTTable, and it adds no validation of its own.
Imports ObroFen.Data.Validation
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen

Namespace BaseTypes.PS.CNST

<ObroFen.ComponentModel.Server.ModelDocumentAttribute("PS.CNST")>
Public Class CNSTDocument
    Inherits ObroFen.Data.Specialized.ModelDocument

    ''' <summary>
    ''' Runs LoadDefinitions once, when this class's shared fields are first initialized.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

#Region " CreateContainer "

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New CNSTView.CNSTTable(Me)
    End Function

#End Region

    Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
    End Sub

    Public Class MissingRefIDHandler
        Public Sub New()
        End Sub
    End Class

End Class

End Namespace
