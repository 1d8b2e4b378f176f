Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Validation
Imports PatConstants

Imports PatConstants.TableName
Imports PatConstants.TableColumnName
#Region "Importdirectives"
#End Region


Namespace BaseTypes.PO.S021
    <ModelDocument("PO.S021")> _
    Public Class S021Document

        Inherits ModelDocument

        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()


        Public Sub New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New S021View.S021Table(Me)
        End Function

#Region "Validate"
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
        End Sub


#End Region

#Region "member definitions"
        Public Class MissingRefIDHandler

        End Class
#End Region
    End Class
End Namespace
