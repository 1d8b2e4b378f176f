' Defines the document model registered as "PO.CASC", whose main rows are held in a CASCTable
' bound to the document.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Common.SystemHelper
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.PO.CASC

    <Server.ModelDocument("PO.CASC")>
    Public Class CASCDocument
        Inherits ModelDocument

        ''' <summary>
        ''' Calling LoadDefinitions in this shared initializer makes it run once, before the first
        ''' CASCDocument is created.
        ''' </summary>
        Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions

        Sub New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New PO.CASC.CASCView.CASCTable(Me)
        End Function


        ''' <summary>
        ''' Sealed and empty, so no checks run here and subclasses cannot add any.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
        End Sub


        Public Class MissingRefIDHandler


        End Class
    End Class

End Namespace
