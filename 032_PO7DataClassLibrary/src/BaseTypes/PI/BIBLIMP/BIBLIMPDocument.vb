' Model document registered under the PI.BIBLIMP key; each instance flags itself as a composite
' list table and uses a BIBLIMPOTable bound to itself as its main row container.
Imports System.ComponentModel
Imports ObroFen.Data.Shared
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports PatConstants
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel.Server
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.PI.BIBLIMP

    <ModelDocument("PI.BIBLIMP")>
    Public Class BIBLIMPDocument
        Inherits ModelDocument

        ''' <summary>
        ''' Shared initializer, so LoadDefinitions runs once for the type rather than once per
        ''' document; the field only holds its result.
        ''' </summary>
        Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
            ExtendedProperties("CompositeListTable") = True
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New BIBLIMPOView.BIBLIMPOTable(Me)
        End Function
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)


        End Sub
        Public Class MissingRefIDHandler

        End Class

    End Class

End Namespace
