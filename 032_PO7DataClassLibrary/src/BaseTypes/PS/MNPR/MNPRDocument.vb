' Declares the model document registered as "PS.MNPR", whose main row container is an MNPRTable
' bound to this document; Validate is sealed and empty, so it performs no checks.
Namespace BaseTypes.PS.MNPR
<ObroFen.ComponentModel.Server.ModelDocument("PS.MNPR")>
Public Class MNPRDocument
    Inherits ObroFen.Data.Specialized.ModelDocument

#Region "Zusatzcode MNPR-Dcoument"
    ''' <summary>
    ''' This shared initializer runs LoadDefinitions once, before the class is first used; the
    ''' returned Void is kept only so that the call happens.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

#End Region

    Public Sub New()
        MyBase.New()
    End Sub

#Region "Model Document overrides"

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New MNPRView.MNPRTable(Me)
    End Function 'CreateMainRowContainer


    Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)


    End Sub

#End Region


    Public Class MissingRefIDHandler
        Public Sub New()
        End Sub 'New

    End Class


End Class 'MNPRDocument

End Namespace
