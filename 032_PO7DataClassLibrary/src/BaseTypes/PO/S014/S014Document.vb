' Registers an S014 table as the main row container for the "PO.S014" model document.
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Imports ObroFen.Data.Validation

Imports ObroFen.Common.SystemHelper
Imports PO7DataClassLibrary.ValidationSupport



Namespace BaseTypes.PO.S014
<ObroFen.ComponentModel.Server.ModelDocument("PO.S014")>
Public Class S014Document
    Inherits ModelDocument
    ''' <summary>
    ''' The shared initializer calls LoadDefinitions once, before this class is first used; the
    ''' returned Void is not read here.
    ''' </summary>
    Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()


    Public Class MissingRefIDHandler

    End Class


    Sub New()


    End Sub
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New S014View.S014Table(Me)
    End Function


    ''' <summary>
    ''' NotOverridable stops derived documents from replacing this validation step.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)


    End Sub


End Class

End Namespace
