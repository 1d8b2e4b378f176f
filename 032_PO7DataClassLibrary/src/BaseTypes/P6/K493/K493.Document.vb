' Defines the document type tagged with the model document key "P6.K493", whose main row container
' is a K493Table built around the document and whose validation does nothing.
Option Explicit On
Option Strict On
Imports ObroFen.Common
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Types
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.K493

    <ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.K493")>
    Public Class K493Document
        Inherits ModelDocument
        ''' <summary>
        ''' The shared initializer runs LoadDefinitions once, before the class is first used.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
            MyBase.New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K493View.K493Table(Me)
        End Function

#Region "validation"

        ''' <summary>
        ''' NotOverridable with an empty body, so subclasses cannot add checks here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
        End Sub

#End Region
        Public Class MissingRefIDHandler
        End Class
    End Class
End Namespace
