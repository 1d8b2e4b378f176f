Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data


Namespace BaseTypes.PS.APDF
<ObroFen.ComponentModel.Server.ModelDocumentAttribute("PS.APDF")>
Public Class APDFDocument : Inherits ObroFen.Data.Specialized.ModelDocument
    ''' <summary>
    ''' Initializing this shared field loads the column definitions once, when the type is
    ''' initialized, before any instance is created.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions

    Public Sub New()

    End Sub

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New APDFView.APDFTable(Me)
    End Function

    ''' <summary>
    ''' This override is sealed and its body is empty, so derived types cannot add validation here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)

    End Sub

    Public Class MissingRefIDHandler
        Public Sub New()
        End Sub
    End Class
End Class
End Namespace
