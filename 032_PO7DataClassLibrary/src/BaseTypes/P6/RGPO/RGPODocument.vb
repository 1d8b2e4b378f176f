' Registers a model document under the key "P6.RGPO" whose main row container is an RGPOTable
' built with the document as its argument. Validate is sealed with an empty body, so this document
' adds no checks and derived documents cannot override it. The nested class has no members.
Option Explicit On
Option Strict On
Option Infer Off


Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Collections
Imports StringHlp
Imports PatConstants
Imports PatConstants.TableKind
Imports ObroFen.Data.Generic
Imports ETWLogging

Namespace BaseTypes.P6.RGPO
    <ModelDocumentAttribute("P6.RGPO")>
    Public Class RGPODocument
        Inherits ObroFen.Data.Specialized.ModelDocument


#Region "Document related ..."

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New RGPOView.RGPOTable(Me)
        End Function

#End Region

#Region "Validate & Validation"

        Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)

        End Sub

#End Region


#Region "Inner classes"

        Public Class MissingRefIDHandler

        End Class

#End Region

    End Class

#Region "CheckSets"


#End Region

End Namespace
