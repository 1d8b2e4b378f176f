' Marked as the PS.USERPSWD model document, whose main rows live in a USERPSWDTable created for
' it. Validation is sealed and hands the result list to ConfirmPasswords, which adds nothing here,
' so derived classes supply checks by overriding that method.
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Common
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.PS.USERPSWD
    <ObroFen.ComponentModel.Server.ModelDocument("PS.USERPSWD")>
    Public Class USERPSWDDocument
        Inherits ModelDocument

        ''' <summary>
        ''' Runs LoadDefinitions once, during shared initialization of this class, before any
        ''' instance is built.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New USERPSWDView.USERPSWDTable(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
            ConfirmPasswords(vc.ValidationResults)
        End Sub

        Public Class MissingRefIDHandler
        End Class

        Protected Overridable Sub ConfirmPasswords(validationResults As List(Of ValidationResultStruct))
        End Sub

    End Class
End Namespace
