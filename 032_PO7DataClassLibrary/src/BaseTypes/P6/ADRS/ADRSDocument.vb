' Declares the model document registered under the "P6.ADRS" key. It triggers a one-time load of
' column definitions when the class is initialized, builds its main rows as an ADRSView.ADRSTable
' tied to this instance, and seals validation.
Imports ObroFen.Common.ToRemove
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.WsCommunication
Imports ObroFen.Common
Imports PO7DataPresentationLibrary.References
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Data
Imports System.Extensions.TranslateExtensions

Namespace BaseTypes.P6.ADRS

    <ObroFen.ComponentModel.Server.ModelDocument("P6.ADRS")>
    Public Class ADRSDocument : Inherits ModelDocument
        ''' <summary>
        ''' Kept only to run LoadDefinitions once; the stored value is never read.
        ''' </summary>
        Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' The table receives this document as its owner.
            Return New ADRSView.ADRSTable(Me)
        End Function

        ''' <summary>
        ''' Sealed, so derived documents cannot add checks here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub

        Public Class MissingRefIDHandler
        End Class

    End Class

End Namespace
