' Model document tagged "P6.K540" whose main rows live in a K540View.K540Table tied to this
' document, and whose validation does nothing.
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Common
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.K540
    <ModelDocumentAttribute("P6.K540")>
    Public Class K540Document
        Inherits ModelDocument

        ''' <summary>
        ''' The shared initializer runs LoadDefinitions once, before any instance is built; the
        ''' value is kept only so the call happens.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
            MyBase.New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K540View.K540Table(Me)
        End Function

        ''' <summary>
        ''' Sealed and empty, so subclasses cannot add checks through this override.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
        End Sub

        Public Class MissingRefIDHandler
            Public Sub New()
            End Sub
        End Class
    End Class
End Namespace
