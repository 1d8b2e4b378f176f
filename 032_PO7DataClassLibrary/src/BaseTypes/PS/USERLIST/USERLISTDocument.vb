' Defines the model document registered as "PS.USERLIST". Its main rows are held in a
' USERLISTView.USERLISTTable that is bound to this document.
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.PS.USERLIST

<ModelDocument("PS.USERLIST")>
Public Class USERLISTDocument
    Inherits ModelDocument

    ''' <summary>
    ''' The shared initializer calls LoadDefinitions once, when the type is first initialized,
    ''' before any instance is created.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()


    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New USERLISTView.USERLISTTable(Me)
    End Function

    Public Sub New()
        MyBase.New
    End Sub

    Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
    End Sub

    Public Class MissingRefIDHandler
    End Class

End Class


End Namespace
