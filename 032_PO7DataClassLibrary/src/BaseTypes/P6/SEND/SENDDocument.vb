' Declares the model document registered as "P6.SEND", which uses a SENDView.SENDTable bound to
' itself as its main row container and whose sealed Validate override does nothing.
Imports ObroFen
Imports ObroFen.Common

Namespace BaseTypes.P6.SEND
    ''' <summary>
    ''' a telegram of operation pattern "SEND"
    ''' </summary>
    <ObroFen.ComponentModel.Server.ModelDocument("P6.SEND")>
    Public Class SENDDocument
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' Because the result is stored in a shared field, LoadDefinitions runs once, during the
        ''' class's shared initialization, before the first SENDDocument is created.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New SENDView.SENDTable(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)

        End Sub

        Public Class MissingRefIDHandler

        End Class
    End Class
End Namespace
