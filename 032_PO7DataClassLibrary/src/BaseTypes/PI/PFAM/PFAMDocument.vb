Imports ObroFen

Namespace BaseTypes.PI.PFAM
    <ObroFen.ComponentModel.Server.ModelDocumentAttribute("PI.PFAM")>
    Public Class PFAMDocument
        Inherits ObroFen.Data.Specialized.ModelDocument
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The shared initializer calls LoadDefinitions once, when the type is first initialised
        ''' and before any instance exists.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        ''' <summary>
        ''' The document's main rows live in a PFAMTable bound to this document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New PFAMView.PFAMTable(Me)
        End Function

        ''' <summary>
        ''' The empty, sealed override means the base validation never runs for this document, and
        ''' subclasses cannot bring it back.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
            '-- Base class does some validation that is not required here!
        End Sub


        Public Class MissingRefIDHandler

        End Class


    End Class
End Namespace
