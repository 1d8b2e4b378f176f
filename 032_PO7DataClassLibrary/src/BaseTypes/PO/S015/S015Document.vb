' Defines the model document registered as "PO.S015": each instance creates an S015Table as its
' main row container, and its own validation step adds no checks.
#Region "Imports..."

Imports ObroFen.Common.SystemHelper
Imports ObroFen.Common.BaseTypes.DocumentRowContainer
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Utils.Validation

#End Region

Namespace BaseTypes.PO.S015

    ''' <summary>
    ''' 	This object represents the properties and methods of a S015Document.
    ''' </summary>
    <ObroFen.ComponentModel.Server.ModelDocumentAttribute("PO.S015")>
    Public Class S015Document
        Inherits ModelDocument

#Region "Shared/Static Methods"

        ''' <summary>
        ''' Runs LoadDefinitions once, during type initialization, so it completes before the first
        ''' S015Document is constructed.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

#End Region

#Region "OVERRIDES - NO CHANGES REQUIRED"

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Passing Me ties the new table to this document instance.
            Return New S015View.S015Table(Me)
        End Function

#End Region

#Region "METHODS NEEDED FOR SERVER DOCUMENT VALIDATION ON CLIENT SIDE"

#Region "GENERATED VALIDATION METHODS (fields and rows)"

        ''' <summary>
        ''' Empty and NotOverridable, so subclasses cannot add field or row checks at this level.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
        End Sub

#End Region

#End Region

#Region "MissingRefID Handler class"

        Public Class MissingRefIDHandler
            Public Sub New()
            End Sub
        End Class

#End Region

    End Class

End Namespace
