Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.EFAB
''' <summary>
''' Implementiert eine Änderung</summary>
<ModelDocumentAttribute("P6.EFAB")>
Public Class EFABDocument
    Inherits ModelDocument

    ''' <summary>
    ''' The shared field initializer runs LoadDefinitions once for this class, not once per
    ''' document; the Void result is stored only so that the call happens.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions
    ''' <summary>
    ''' Konstruktor </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Creates and returns the main table for this document
    ''' </summary>
    ''' <returns>The table</returns>
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer

        ' Each document creates its own table and passes itself to it.
        Return New EFABView.EFABTable(Me)

    End Function
    ''' <summary>
    ''' Validate the document as a whole.
    ''' This method is called after the validation of the rows. Use this method to check database consistency.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
    End Sub
    Public Class MissingRefIDHandler
        ''' <summary>
        ''' Konstruktor </summary>
        Public Sub New()
            MyBase.New()

        End Sub
    End Class

End Class
End Namespace
