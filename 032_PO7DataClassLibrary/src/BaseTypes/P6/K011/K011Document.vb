' Defines the document for model "P6.K011": its main row container is a new K011Table bound to the
' document, and `ColumnInfoCollectionDefinition.LoadDefinitions` runs during the type's shared
' initialization.
Option Explicit On
Option Strict Off
Option Infer Off

Imports ObroFen.Data
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.K011
    <ObroFen.ComponentModel.Server.ModelDocument("P6.K011")> _
    Public Class K011Document
        Inherits ObroFen.Data.Specialized.ModelDocument

        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Passing Me makes the table build its K011ST01 child table and relation, which the
            ' parameterless table constructor skips.
            Return New K011View.K011Table(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
        End Sub

        Public Class MissingRefIDHandler
            Public Sub New()
            End Sub
        End Class
    End Class
End Namespace
