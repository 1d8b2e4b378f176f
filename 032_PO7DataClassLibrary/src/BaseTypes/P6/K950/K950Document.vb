' Model document tagged "P6.K950" whose main rows live in a K950View.K950Table bound to it, with
' validation doing nothing.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Resources
Imports ObroFen.Common
Imports PO7DataClassLibrary.ValidationSupport

Imports PO7DataClassLibrary.Enums
Imports PO7DataClassLibrary.BaseTypes.P6.BaseTypes

Namespace BaseTypes.P6.K950
<ModelDocument("P6.K950")>
Public Class K950Document : Inherits ModelDocument

    ''' <summary>
    ''' Shared initializer runs once at type initialization, so column definitions are loaded before
    ''' any instance exists.
    ''' </summary>
    Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New K950View.K950Table(Me)
    End Function

    ''' <summary>
    ''' NotOverridable, so subclasses cannot add checks here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
    End Sub

    Public Class MissingRefIDHandler

    End Class

End Class
End Namespace
