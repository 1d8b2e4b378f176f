' Registers a model document under "PI.IPFD", flags it as a composite list table, and builds its
' main row container as an IPFD table bound to this document; column definitions load once, when
' the class is first initialized.
Imports PO7DataClassLibrary.ValidationSupport
Imports PO7DataClassLibrary.BaseTypes.PI.IPFD
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Interfaces

Namespace BaseTypes.PI.IPFD

<ModelDocumentAttribute("PI.IPFD")>
Public Class IPFDDocument
    Inherits ObroFen.Data.Specialized.ModelDocument

    ''' <summary>
    ''' Load the column info definitions using the ValidationSupport code
    ''' and store the result in a private read-only variable.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()
        MyBase.New()
        ExtendedProperties("CompositeListTable") = True
    End Sub

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        ' Passing Me binds the new table to this document as its owner.
        Return New IPFDView.IPFDTable(Me)
    End Function

    ''' <summary>
    ''' Left empty and NotOverridable, so no document-specific validation runs and subclasses cannot
    ''' add any here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

    End Sub

    Public Class MissingRefIDHandler
    End Class

End Class

End Namespace
