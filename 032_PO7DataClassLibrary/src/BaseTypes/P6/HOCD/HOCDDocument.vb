' Declares the document type registered under "P6.HOCD", whose main row container is an HOCDTable
' bound to the document. The shared _void initializer loads column info definitions once, before
' the first HOCDDocument is created.
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Data
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.HOCD

    <ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.HOCD")> _
    Public Class HOCDDocument
        Inherits ObroFen.Data.Specialized.ModelDocument


#Region " Constructor "

        ' Create the ColumnInfoCollection here over the ColumnInfosDump-Infrastructure to avoid a malfunction in the derived EditableDocument.
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions


        Public Sub New()
            MyBase.new()
        End Sub

#End Region ' Constructor


        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New HOCDView.HOCDTable(Me)
        End Function


#Region "Validation"
        ''' <summary>
        ''' Empty and NotOverridable, so this document and its subclasses add no validation here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
        End Sub

        Public Class MissingRefIDHandler

        End Class

#End Region

    End Class ' HOCDDocument

End Namespace
