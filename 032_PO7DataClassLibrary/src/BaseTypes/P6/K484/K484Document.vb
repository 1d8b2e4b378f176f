Option Strict On
Option Explicit On

Namespace BaseTypes.P6.K484


''' <summary>
''' Represents a document of the model P6 of type '484'.
''' </summary>
<ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.K484")>
Public Class K484Document
    Inherits ObroFen.Data.Specialized.ModelDocument


#Region "Row container instance"


    ''' <summary>Instantiates a row container specific to the model.</summary>
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        ' Each call builds a new table that receives this document, so the rows belong to this
        ' document instance and are not shared with other documents.
        Return New K484View.K484Table(Me)
    End Function


#End Region


    Public Sub New()

    End Sub


    ''' <summary>
    ''' It has only an empty constructor, so creating an instance has no side effects.
    ''' </summary>
    Public Class MissingRefIDHandler
        Public Sub New()

        End Sub
    End Class


#Region "Validation"


    '''<inheritdoc/>
    Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)
    End Sub


#End Region


End Class


End Namespace
