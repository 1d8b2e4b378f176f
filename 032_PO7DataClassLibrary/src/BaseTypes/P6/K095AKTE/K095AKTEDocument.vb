' Registers under "P6.K095AKTE" a model document whose main rows are held in a K095AKTETable bound
' to this document, and whose column definitions are loaded when the class is first initialized.
Imports PO7DataClassLibrary.BaseTypes.P6.K095AKTE.K095AKTEView
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Common
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Columns
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.K095AKTE

    <ModelDocument("P6.K095AKTE")>
    Public Class K095AKTEDocument
        Inherits ModelDocument

        ''' <summary>
        ''' Runs LoadDefinitions once, before the first instance is constructed.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()

        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K095AKTETable(Me)
        End Function

        ''' <summary>
        ''' NotOverridable, so derived documents cannot add checks here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub

#Region "Missing Referenced ID Handler"
        Public Class MissingRefIDHandler

        End Class

#End Region

    End Class
End Namespace
