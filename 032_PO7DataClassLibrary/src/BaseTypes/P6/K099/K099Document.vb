' Declares the model document tagged P6.K099, which supplies a K099View.K099Table as its main row
' container.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel.Server
Namespace BaseTypes.P6.K099
    <ModelDocument("P6.K099")> _
    Public Class K099Document
        Inherits ModelDocument



        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Passes Me so the table is created for this document instance.
            Return New K099View.K099Table(Me)
        End Function

        Public Class MissingRefIDHandler
        End Class
        ''' <summary>
        ''' NotOverridable stops any subclass of this document from overriding Validate again.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate( _
           ByVal vc As ValidationContext)

        End Sub
    End Class

End Namespace
