Imports ObroFen.Common
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.RGRE
    <ModelDocument("P6.RGRE")>
    Public Class RGREDocument
        Inherits ModelDocument

        ''' <summary>
        ''' As a shared initializer, LoadDefinitions runs once, before this type is first used.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New RGREView.RGRETable(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
        End Sub

        Public Class MissingRefIDHandler
        End Class
    End Class
End Namespace 'PO7DataClassLibrary.BaseTypes.P6.RGRE
