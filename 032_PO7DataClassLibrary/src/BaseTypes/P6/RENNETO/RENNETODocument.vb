' Defines the model document tagged "P6.RENNETO", whose main rows live in a RENNETOTable and whose
' document-level validation does nothing.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RENNETO

    <ModelDocument("P6.RENNETO")>
    Public Class RENNETODocument
        Inherits ModelDocument
        ''' <summary>
        ''' Shared initializer, so column definitions load once, before the first RENNETODocument is
        ''' created.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        ''' <summary>
        ''' Passes this document to the new RENNETOTable as its owner.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New RENNETOView.RENNETOTable(Me)
        End Function

        ''' <summary>
        ''' The empty NotOverridable body means no validation runs here and subclasses cannot add
        ''' any by overriding.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
        End Sub

        Public Class MissingRefIDHandler
        End Class

    End Class

End Namespace
