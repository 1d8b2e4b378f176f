' Declares the document type registered as "PM.DECI", whose main rows live in a DECITable. Its
' shared field loads the column definitions once, when the type is first initialized.
Namespace BaseTypes.PM.DECI
<ObroFen.ComponentModel.Server.ModelDocumentAttribute("PM.DECI")>
Public Class DECIDocument
    Inherits ObroFen.Data.Specialized.ModelDocument
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions

#Region "Standard Constructors "

    Public Sub New()
        MyBase.New()
    End Sub
#End Region

#Region "Overrides ModelDocument "
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New DECIView.DECITable(Me)
    End Function


    ''' <summary>
    ''' This override is empty and NotOverridable, so the document adds no validation of its own and
    ''' derived documents cannot replace it.
    ''' </summary>
    Protected Overloads NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
    End Sub

#End Region

    Public Class MissingRefIDHandler
    End Class

End Class
End Namespace
