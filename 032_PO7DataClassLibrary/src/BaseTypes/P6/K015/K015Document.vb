' Model document keyed "P6.K015" whose main rows are held in a K015Table bound to the document.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Common.SystemHelper
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Data.Validation


Namespace BaseTypes.P6.K015

    <ModelDocument("P6.K015")>
    Public Class K015Document
        Inherits ModelDocument

        ''' <summary>
        ''' The shared initializer makes column definitions load once, before the first instance is
        ''' created or any shared member is used.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K015View.K015Table(Me)
        End Function

        ''' <summary>
        ''' The body is empty and NotOverridable, so this document runs no checks of its own and
        ''' subclasses cannot add any.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub

        Public Class MissingRefIDHandler

        End Class

    End Class

End Namespace
