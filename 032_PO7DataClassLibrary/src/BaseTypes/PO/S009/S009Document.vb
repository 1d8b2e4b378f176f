' Registers the "PO.S009" model document, uses an S009Table as its main row container and loads
' column-info definitions once for the class.
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data.Validation

Namespace BaseTypes.PO.S009

    <ObroFen.ComponentModel.Server.ModelDocument("PO.S009")>
    Public Class S009Document
        Inherits Data.Specialized.ModelDocument

        ''' <summary>
        ''' Runs LoadDefinitions a single time, as part of shared initialization.
        ''' </summary>
        Private Shared ReadOnly _void As Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()


        Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer
            Return New S009View.S009Table(Me)
        End Function

        ''' <summary>
        ''' Sealed and empty, so derived documents cannot add checks here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
        End Sub

        Public Class MissingRefIDHandler
        End Class

    End Class

End Namespace
