' Model document tagged "G6.WOST" whose main rows live in a WOSTView.WOSTTable created for this
' document, with no validation checks of its own.
Imports ObroFen.Common.SystemHelper
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Persistence
Imports PO7DataClassLibrary.BaseTypes


Namespace BaseTypes.G6.WOST


<ModelDocument("G6.WOST")>
Public Class WOSTDocument
    Inherits ModelDocument


    ''' <summary>
    ''' Shared initializer calls LoadDefinitions once, before this type is first used; the field
    ''' exists only so that call runs.
    ''' </summary>
    Private Shared ReadOnly _void As Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()


    Public Sub New()
    End Sub


    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer

        ' The table receives Me, tying its rows to this document.
        Return New WOSTView.WOSTTable(Me)
    End Function


    ''' <summary>
    ''' NotOverridable with an empty body, so subclasses cannot add checks here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)

    End Sub


    Public Class MissingRefIDHandler
    End Class

End Class


End Namespace
