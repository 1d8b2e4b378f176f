' Ties the document registered as "P6.K046" to a K046Table main row container and runs a shared
' validation-definition load once per type.
Imports ObroFen.Common.SystemHelper
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.KeyDenormalization
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.K046
    <ModelDocument("P6.K046")> _
    Partial Public Class K046Document
        Inherits ModelDocument
        ''' <summary>
        ''' The shared read-only initializer runs during type initialization, so LoadDefinitions is
        ''' called before any instance exists.
        ''' </summary>
        Shared Shadows ReadOnly _void As Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()


        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K046View.K046Table(Me)
        End Function

        ''' <summary>
        ''' NotOverridable blocks subclasses from replacing this validation, and the empty body adds
        ''' no document-level checks.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)

        End Sub

        Partial Public Class MissingRefIDHandler

        End Class

    End Class

End Namespace
