' Model document registered as "P6.K174"; its main row container is a K174Table bound to the
' document, and first use of the type loads the library's column definitions.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K174
    <ModelDocument("P6.K174")>
    Public Class K174Document
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' As a shared initializer, LoadDefinitions runs once, before this class is first used.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Get the model Document main ValueDataTable definition
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Passing Me binds the new table to this document instance.
            Return New K174View.K174Table(Me)
        End Function

        ''' <summary>
        ''' Validate K174 Structure 
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)
        End Sub

        Public Class MissingRefIDHandler
            Public Sub New()
            End Sub
        End Class

    End Class

End Namespace
