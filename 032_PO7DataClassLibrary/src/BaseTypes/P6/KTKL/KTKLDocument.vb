' Model document registered as "P6.KTKL" whose main rows live in a KTKLView.KTKLTable tied back to
' it.
Imports System.ComponentModel
Imports ObroFen.Documents
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Data.Validation
Imports ObroFen.Common.SystemHelper

Namespace BaseTypes.P6.KTKL
#Region "KTKLDocument"
    <ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.KTKL")>
    Public Class KTKLDocument
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' Kept only so LoadDefinitions runs once, during shared initialization, before the first
        ''' document is built.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
            MyBase.New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            ' Passing Me binds the table to this owning document.
            Return New KTKLView.KTKLTable(Me)
        End Function

        ''' <summary>
        ''' NotOverridable, so subclasses cannot add validation through this override.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
        End Sub

#Region "Trait Handler"
        Public Class MissingRefIDHandler
        End Class
#End Region
    End Class

#End Region
End Namespace
