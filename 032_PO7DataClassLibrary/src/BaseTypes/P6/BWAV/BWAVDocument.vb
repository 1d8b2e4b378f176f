Namespace BaseTypes.P6.BWAV

    <ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.BWAV")> _
    Public Class BWAVDocument
        Inherits ObroFen.Data.Specialized.ModelDocument
        ''' <summary>
        ''' The initializer calls LoadDefinitions once, as part of this type's shared
        ''' initialization. Shadows hides a base member of the same name.
        ''' </summary>
        Private Shared Shadows ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()


#Region "Missing Reference Handling"

        ''' <summary>
        ''' Determine what to do, in case that a model-reference columns update should be done
        ''' and the update for the referenced data has been rejected
        ''' </summary>
        Public Class MissingRefIDHandler
            'NOTE: Is this realy needed?
        End Class

#End Region

        ''' <summary>
        ''' Main rows live in a BWAVTable that is given this document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New BWAVView.BWAVTable(Me)
        End Function
        ''' <summary>
        ''' Sealed and empty, so derived documents cannot add validation here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
        End Sub

    End Class

End Namespace
