Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.P6.TXBSFOBR
	''' <summary>
	''' TXBSFOBR Document class. 
	''' </summary>
	<ModelDocumentAttribute("P6.TXBSFOBR")>
    Public Class TXBSFOBRDocument
        Inherits ModelDocument

        'Load validation constraints
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

        ''' <summary>
        ''' Factory method. Creates inherited instance of main container, 
        ''' unique for current document.
        ''' </summary>
        ''' <returns>
        ''' new instance of TXBSFOBRView.TXBSFOBRTable
        ''' </returns>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' The main container is a TXBSFOBRTable owned by this document, and each call builds a
            ' new one.
            Return New TXBSFOBRView.TXBSFOBRTable(Me)
        End Function

        ''' <summary>
        ''' Sealed and empty: derived documents cannot override it, and the base Validate is not
        ''' called here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
        End Sub


#Region "PartialClassServices"

        Public Class MissingRefIDHandler

		End Class

#End Region 'PartialClassServices

    End Class

End Namespace
