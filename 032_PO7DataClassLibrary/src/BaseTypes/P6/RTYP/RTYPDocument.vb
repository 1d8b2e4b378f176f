' Model document registered under "P6.RTYP" whose main rows live in an RTYPView.RTYPTable tied to
' this document; its validation step adds no checks of its own.
Option Strict On
Option Explicit On

Imports ObroFen.Data.Validation


Namespace BaseTypes.P6.RTYP

    <ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.RTYP")>
    Public Class RTYPDocument
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' The returned value is never read; the shared initializer exists so column definitions
        ''' are loaded once, before the first instance is constructed.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        '   ----------------------------------------------------------------------------
        '   Standard constructor
        Public Sub New()
            MyBase.New()
        End Sub

        '#################################################################################

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            ' Passing Me binds the table to this document instance.
            Return New RTYPView.RTYPTable(Me)
        End Function

        '   ----------------------------------------------------------------------------
        '   This sub is called when validation is needed
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
        End Sub

        Public Class MissingRefIDHandler
        End Class

    End Class

End Namespace
