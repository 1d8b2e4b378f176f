' Defines a model document registered under the "P6.GEBO" key, whose main rows are held in a
' GEBOTable that this document creates. Column definitions are loaded once, when the type is first
' initialized and before any instance exists.
Imports PO7DataClassLibrary.BaseTypes.P6.Basics
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Scripting
Imports ObroFen.Common.SystemHelper
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.P6.GEBO
    <ModelDocument("P6.GEBO")>
    Public Class GEBODocument
        Inherits ModelDocument
        ''' <summary>
        ''' The field is kept only for the side effect of its initializer, which runs
        ''' LoadDefinitions once per type.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions

        Public Sub New()
        End Sub

#Region "Data"


#End Region

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Passing Me ties the new table to this document instance.
            Return New GEBOView.GEBOTable(Me)
        End Function

        Public Class MissingRefIDHandler

        End Class

        ''' <summary>
        ''' NotOverridable stops derived documents from replacing this validation.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub
    End Class

End Namespace
