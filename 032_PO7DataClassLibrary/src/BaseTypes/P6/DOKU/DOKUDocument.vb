Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.DOKU

    <ModelDocument("P6.DOKU")>
    Public Class DOKUDocument
        Inherits ModelDocument

        ''' <summary>
        ''' Runs once, before the first instance is created, so column definitions are loaded before
        ''' any table exists.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()

        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New DOKUView.DOKUTable(Me)
        End Function

        Public Class MissingRefIDHandler

        End Class

        ''' <summary>
        ''' Empty and NotOverridable, so derived documents cannot add validation here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub


    End Class
End Namespace
