' Declares the model document registered under "P6.K539", whose main rows live in a K539Table
' bound to the document, and whose validation step is sealed and empty.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation



Namespace BaseTypes.P6.K539

    ''' <summary>
    ''' Xác nhận khuyếnmại hàng tiêu dùng đã khuyến mại ()
    ''' </summary>
    <ModelDocument("P6.K539")>
    Public Class K539Document
        Inherits ModelDocument

        ''' <summary>
        ''' Loads the shared column definitions once, when this class's shared members are
        ''' initialized.
        ''' </summary>
        Private Shared ReadOnly _void As Global.ObroFen.Common.SystemHelper.Void = Global.PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        ''' <inheritdoc/>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Passing Me ties the table to this document instance.
            Return New K539View.K539Table(Me)
        End Function

        ''' <inheritdoc/>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub

        Public Class MissingRefIDHandler

        End Class

    End Class

End Namespace
