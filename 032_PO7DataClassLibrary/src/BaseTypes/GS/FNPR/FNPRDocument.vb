Namespace BaseTypes.GS.FNPR

    <Global.ObroFen.ComponentModel.Server.ModelDocumentAttribute("GS.FNPR")> _
    Public Class FNPRDocument
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' The value is kept only so that LoadDefinitions runs during this class's shared
        ''' initialization.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = Global.PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New FNPRView.FNPRTable(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)

        End Sub

        Public Class MissingRefIDHandler

        End Class

    End Class
End Namespace
