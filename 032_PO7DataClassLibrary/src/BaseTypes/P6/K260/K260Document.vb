' Registers a model document under the key "P6.K260" whose main row container is a K260Table built
' with the document as its argument. Validate is sealed and empty, so derived documents cannot add
' checks through it.
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.ComponentModel
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Imports PatConstants
Imports ObroFen.ComponentModel.Server
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.P6.K260
    <ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.K260")> Public Class K260Document
        Inherits ModelDocument
        ''' <summary>
        ''' The shared initializer calls LoadDefinitions once per type, the first time the class is
        ''' used.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K260View.K260Table(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
        End Sub

        Public Class MissingRefIDHandler
        End Class

    End Class

End Namespace
