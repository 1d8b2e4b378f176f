Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.STAF
    <ObroFen.ComponentModel.Server.ModelDocument("P6.STAF")> _
    Public Class STAFDocument
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' Shared initializer that loads the validation column-info definitions once, as part of
        ''' this type's shared initialization; the field exists only to force that call.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

#Region "Create data row container"

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New STAFView.STAFTable(Me)
        End Function

#End Region


#Region "Validation"

        Protected NotOverridable Overrides Sub Validate(vc As Validation.ValidationContext)

            'start_innerpart


            'end_innerpart
        End Sub

#End Region

#Region "Missing Ref ID Handler"

        Public Class MissingRefIDHandler

        End Class
#End Region


    End Class


End Namespace
