' Model document registered under "P6.POEG" whose main row container is a POEGTable owned by the
' document. Validate is overridden with an empty sealed method, so it adds no checks and derived
' documents cannot replace it.
Imports ObroFen.Common.SystemHelper
Imports ObroFen.ComponentModel.Scripting
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.P6.POEG
''' <summary>
''' POEGDocument
''' </summary>
'''
<ModelDocumentAttribute("P6.POEG")>
Public Class POEGDocument
    Inherits ObroFen.Data.Specialized.ModelDocument

    ' Static variable to cause ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions to be called
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

#Region "Constructor"

    Public Sub New()
    End Sub

#End Region

#Region "Create MainRowContainer"

    ''' <summary>
    ''' Overrides the base hook that builds the main container, passing this document to the new
    ''' table.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New POEGView.POEGTable(Me)
    End Function

#End Region

#Region "Class overrides"

    Protected NotOverridable Overrides Sub Validate(ByVal vc As Validation.ValidationContext)

    End Sub

#End Region

#Region "Handelers"

    Public Class MissingRefIDHandler
    End Class

#End Region

End Class
End Namespace
