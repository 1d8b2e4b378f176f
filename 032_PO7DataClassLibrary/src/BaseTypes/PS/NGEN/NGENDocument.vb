' Declares the document type registered as "PS.NGEN", whose rows live in an NGENTable bound to it.
Option Strict Off
Option Explicit On

Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel.Server
Imports PO7DataClassLibrary.ValidationSupport
Imports PO7DataClassLibrary.BaseTypes.PS.NGEN.NGENView

Namespace BaseTypes.PS.NGEN
''' <summary>
''' Represents the NGEN document.
''' </summary>
<ModelDocument("PS.NGEN")>
Public Class NGENDocument
    Inherits ModelDocument

    ''' <summary>
    ''' Held only so that column definitions load once, before the first NGENDocument is created.
    ''' </summary>
    Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

    Protected Overrides Function CreateMainRowContainer As ModelRowContainer
        Return New NGENTable(Me)
    End Function

    ''' <summary>
    ''' Sealed and empty, so derived documents cannot add checks through this override.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
    End Sub

    Public Class MissingRefIDHandler
    End Class

End Class
End Namespace
