' Binds the P6.ABFR model document to an ABFRTable of main rows, runs LoadDefinitions once during
' shared initialization, and adds no validation.
Imports ObroFen.Data.Validation
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.ComponentModel.Server
Imports ObroFen.ComponentModel

Namespace BaseTypes.P6.ABFR

<ObroFen.ComponentModel.Server.ModelDocument("P6.ABFR")>
Public Class ABFRDocument
    Inherits ModelDocument

    ''' <summary>
    ''' The shared initializer makes ColumnInfoCollectionDefinition.LoadDefinitions run once per
    ''' type, before ABFR rows are built.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New ABFRView.ABFRTable(Me)
    End Function


    ''' <summary>
    ''' NotOverridable with an empty body, so derived documents cannot add rules here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
    End Sub

    Public Class MissingRefIDHandler
    End Class

End Class
End Namespace
