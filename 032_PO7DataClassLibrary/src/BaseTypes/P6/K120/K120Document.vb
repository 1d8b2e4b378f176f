' Defines the P6.K120 model document, whose main rows live in a K120View.K120Table tied to it,
' with column definitions loaded once beforehand and no document-level validation.
Imports PatConstants.PatConstants
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Common.DataErrorDescriptions
Imports ObroFen.Data.Specialized
Imports ObroFen.InitData.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Common.SystemHelper
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.P6.K120

    <ModelDocument("P6.K120")>
    Public Class K120Document
        Inherits ModelDocument

        ''' <summary>
        ''' Shared initializer runs once, before the first instance exists, so definitions precede
        ''' any table.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
            MyBase.New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New K120View.K120Table(Me)
        End Function

        ''' <summary>
        ''' Sealed and empty: subclasses cannot add checks here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
            ' Default

        End Sub

        ''' <summary>
        ''' Holds no state.
        ''' </summary>
        Public Class MissingRefIDHandler
            ' ---------------------------
            '           Constructor
            ' ---------------------------
            Public Sub New()
            End Sub

        End Class
    End Class

End Namespace
