' B003Document is a model document registered under "P6.B003". Its main row container is a
' B003Table bound to the document, and its sealed Validate override does nothing.
Namespace BaseTypes.P6.B003

    <ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.B003")>
    Public Class B003Document
        Inherits ObroFen.Data.Specialized.ModelDocument
        ''' <summary>
        ''' The shared initializer calls LoadDefinitions once, before the type is first used. The
        ''' stored result is never read.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()
        Public Sub New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New B003View.B003Table(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
        End Sub

        Public Class MissingRefIDHandler
        End Class
    End Class

End Namespace
