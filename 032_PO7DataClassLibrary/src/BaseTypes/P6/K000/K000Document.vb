' Declares the document registered as "P6.K000", whose main row container is a K000Table bound to
' the document. Its Validate override does nothing and cannot be overridden further.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Common
Imports ObroFen.Collections.Generic

Namespace BaseTypes.P6.K000

    <ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.K000")>
    Public Class K000Document
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' The shared initializer calls LoadDefinitions once, when the type is initialized.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K000View.K000Table(Me)
        End Function

        ''' <summary>
        ''' NotOverridable keeps derived documents from adding validation here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
            ' 2023-04-07: das Validate ALTER Struktur ist hier nicht mehr erwünscht
        End Sub

        Public Class MissingRefIDHandler
        End Class
    End Class

End Namespace
