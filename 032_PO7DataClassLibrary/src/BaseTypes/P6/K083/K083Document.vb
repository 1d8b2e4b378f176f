' Model document registered as P6.K083 whose main rows are held in a K083Table; it performs no
' validation of its own.
Imports PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Common.SystemHelper
Imports K083View

Namespace BaseTypes.P6.K083

    <ModelDocument("P6.K083")>
    Public Class K083Document
        Inherits Specialized.ModelDocument
        ''' <summary>
        ''' Assigning LoadDefinitions to a shared field makes it run once, during shared
        ''' initialization, before the type is first used.
        ''' </summary>
        Private Shared ReadOnly _void As Void = LoadDefinitions()

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' The table receives this document when it is built.
            Return New K083View.K083Table(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub


        Public Class MissingRefIDHandler

        End Class

    End Class

End Namespace
