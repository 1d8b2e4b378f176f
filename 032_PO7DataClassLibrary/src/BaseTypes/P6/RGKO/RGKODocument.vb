' Registers a model document under the key "P6.RGKO" whose main rows live in an RGKO table bound
' to it, with validation sealed empty.
Option Strict On
Option Explicit On
Imports PO7DataClassLibrary.ValidationSupport
Imports Void = ObroFen.Common.SystemHelper.Void
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.RGKO

    <ModelDocument("P6.RGKO")> Public Class RGKODocument
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' Runs LoadDefinitions once, during shared initialization, before the first instance
        ''' exists.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
        End Sub

#Region "Overrides of ModelDocument"

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            ' Passing Me ties the table to this document.
            Return New RGKOView.RGKOTable(Me)
        End Function


#End Region

#Region "Overrides of ModelDocument"

        ''' <summary>
        ''' NotOverridable stops subclasses from adding checks here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)

        End Sub

#End Region

        Public Class MissingRefIDHandler

        End Class
    End Class
End Namespace
