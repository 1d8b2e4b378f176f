' Declares the model document registered as "PI.RECO", whose main rows are held in a
' RECOView.RECOTable built for each instance.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Common.SystemHelper

Namespace BaseTypes.PI.RECO

    <ModelDocument("PI.RECO")>
    Public Class RECODocument
        Inherits ModelDocument
        ''' <summary>
        ''' Runs LoadDefinitions once, during type initialization, before any instance is
        ''' constructed.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
            ExtendedProperties("CompositeListTable") = True
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New RECOView.RECOTable(Me)
        End Function

        ''' <summary>
        ''' NotOverridable and empty, without calling MyBase, so no validation runs here for this
        ''' type or its subclasses.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
        End Sub

        Public Class MissingRefIDHandler

        End Class

    End Class

End Namespace
