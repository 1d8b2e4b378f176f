' Registers the "PW.ADRS" document, whose main container is a P5ADRSTable built with the document
' itself.
Namespace BaseTypes.PW.ADRS
<ObroFen.ComponentModel.Server.ModelDocumentAttribute("PW.ADRS")> _
Public Class P5ADRSDocument
Inherits ObroFen.Data.Specialized.ModelDocument
    ''' <summary>
    ''' Runs LoadDefinitions once, at type initialization.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()
    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New P5ADRSView.P5ADRSTable(Me)
    End Function

    ''' <summary>
    ''' Sealed and empty, so this document does no validation.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)
    End Sub
    Public Class MissingRefIDHandler
    End Class
End Class
End Namespace
