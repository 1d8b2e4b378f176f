' Defines the model document registered under the key "P6.K060", which builds its main row
' container as a K060View.K060Table constructed with this document instance.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Validation

Imports ObroFen.Data
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.K060

    <ModelDocument("P6.K060")>
    Public Class K060Document
        Inherits ModelDocument

#Region "Delegates"


        Public Class MissingRefIDHandler

        End Class

#End Region

#Region "Override and overloads"

        ''' <summary>
        ''' NotOverridable, so classes derived from this document cannot replace this validation
        ''' override.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub

        Protected Overloads Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K060View.K060Table(Me)
        End Function

#End Region

    End Class


End Namespace
