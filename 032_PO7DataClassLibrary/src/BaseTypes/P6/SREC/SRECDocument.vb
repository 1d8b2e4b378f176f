' Model document for the "P6.SREC" key whose main rows live in an SRECView.SRECTable owned by the
' document.
Imports PO7DataClassLibrary.BaseTypes.P6.SREC
Imports ObroFen.Common

Namespace BaseTypes.P6.SREC

    <ObroFen.ComponentModel.Server.ModelDocument("P6.SREC")> _
    Public Class SRECDocument
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' Shared initializer runs once at type initialization, so column definitions load before
        ''' any document is created.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New SRECView.SRECTable(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
        End Sub

        Public Class MissingRefIDHandler

        End Class
    End Class
End Namespace
