' Declares the model document registered under the key P6.K499, whose main rows are held in a
' K499Table; the document adds no validation of its own.
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.P6.K499

    <ObroFen.ComponentModel.Server.ModelDocument("P6.K499")>
    Public Class K499Document
        Inherits ObroFen.Data.Specialized.ModelDocument

#Region "Private Fields"
        ''' <summary>
        ''' The value is kept only so that column definitions load once, when the type's shared
        ''' fields are initialised and before any instance is built.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()
#End Region

#Region "Constructor"
        Public Sub New()
        End Sub
#End Region


#Region "Overrides"
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New K499View.K499Table(Me)
        End Function
#End Region

#Region "Doc-Specific Validations"
        ''' <summary>
        ''' Sealed and empty, so subclasses cannot add document checks here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)

        End Sub
#End Region


#Region "MissingRefIDHandler helper class"
        Public Class MissingRefIDHandler

            Public Sub New()
            End Sub

        End Class
#End Region

    End Class

End Namespace
