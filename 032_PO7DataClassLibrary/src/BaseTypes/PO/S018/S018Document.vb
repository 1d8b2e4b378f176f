' Model document registered as "PO.S018" whose main rows live in an S018Table bound to it, with no
' validation.
Imports ObroFen.ComponentModel.Server

Namespace BaseTypes.PO.S018
    <ModelDocument("PO.S018")>
    Public Class S018Document : Inherits ObroFen.Data.Specialized.ModelDocument
        ''' <summary>
        ''' Runs once when shared fields initialize, so column definitions load before the first
        ''' document exists.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions

        Public Sub New()
            ExtendedProperties("CompositeListTable") = True
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            CreateMainRowContainer = New S018View.S018Table(Me)
        End Function

        ''' <summary>
        ''' Sealed and empty, so derived documents cannot add validation here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)
        End Sub


        Public Class MissingRefIDHandler
        End Class
    End Class
End Namespace
