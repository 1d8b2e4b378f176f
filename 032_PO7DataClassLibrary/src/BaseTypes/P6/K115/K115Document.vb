' Defines the model document registered as P6.K115, whose main rows live in a K115Table created
' for each document instance; column definitions are loaded through a shared field initializer,
' and validation is sealed against overriding.
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel.Server
Imports PO7DataClassLibrary.ValidationSupport

Imports K = PO7DataClassLibrary.BaseTypes.P6.K115.K115View

Namespace BaseTypes.P6.K115
    ''' <summary>
    ''' P6-Document K115
    ''' </summary>
    <ModelDocument("P6.K115")>
    Public Class K115Document
        Inherits ModelDocument

        ''' <summary>
        ''' Held only so that ColumnInfoCollectionDefinition.LoadDefinitions runs once, when the
        ''' class's shared fields are initialized.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions

        ''' <summary>
        ''' Ctor
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Supplies the main row container when the base document requests it.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Passing Me ties the new table to this document instance.
            Return New K.K115Table(Me)
        End Function

        ''' <summary>
        ''' Finally validates data behind the document.
        ''' </summary>
        ''' <param name="vc">Validation Context</param>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
        End Sub

#Region "MissingRefIDHandler"
        Public Class MissingRefIDHandler
        End Class
#End Region

    End Class

End Namespace
