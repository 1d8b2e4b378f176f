' Registers a model document under the key "P6.K070" whose main row container is a K070Table bound
' to this document; the document adds no validation of its own.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Common.SystemHelper
Imports ObroFen.ComponentModel


Namespace BaseTypes.P6.K070

<ObroFen.ComponentModel.Server.ModelDocument("P6.K070")>
Public Class K070Document
    Inherits Data.Specialized.ModelDocument

    ''' <summary>
    ''' Being a shared field initializer, this call runs once when the type is first initialized,
    ''' before any instance is built.
    ''' </summary>
    Shared ReadOnly _void As Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()
        Return
    End Sub


    Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer
        ' Passing Me makes this document the new table's owner.
        Return New K070View.K070Table(Me)
    End Function


    ''' <summary>
    ''' Sealed and empty, so derived documents cannot add checks here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As Data.Validation.ValidationContext)
        Return
    End Sub


#Region "MissingRefIDHandler ..."

    Public Class MissingRefIDHandler

        Public Sub New()
            Return
        End Sub

    End Class

#End Region

End Class

End Namespace
