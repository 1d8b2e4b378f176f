' A model document tagged "P6.VNRE" whose main rows live in a VNRETable bound to itself, and whose
' own validation step does nothing.
Imports System.ComponentModel
Imports ObroFen.ComponentModel.Server

Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.VNRE
    <ModelDocumentAttribute("P6.VNRE")>
    Public Class VNREDocument
        Inherits ModelDocument

        ''' <summary>
        ''' The shared initializer calls LoadDefinitions once, before the class is first used; the
        ''' field only holds that call's result.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New VNREView.VNRETable(Me)
        End Function

        ''' <summary>
        ''' NotOverridable, so subclasses cannot replace this empty override.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
        End Sub

        Public Class MissingRefIDHandler
            Public Sub New()
            End Sub
        End Class

    End Class
End Namespace
