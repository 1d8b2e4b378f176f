' Document registered as "GS.FNBD" whose main row container is an FNBDTable built over the
' document. Validate does nothing and is sealed.
Namespace BaseTypes.GS.FNBD

    <ObroFen.ComponentModel.Server.ModelDocument("GS.FNBD")>
    Public Class FNBDDocument
        Inherits ObroFen.Data.Specialized.ModelDocument
        ''' <summary>
        ''' The shared initializer calls LoadDefinitions once, before first use of the type; the
        ''' field only keeps its result.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New FNBDView.FNBDTable(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
        End Sub

        Public Class MissingRefIDHandler
        End Class
    End Class
End Namespace
