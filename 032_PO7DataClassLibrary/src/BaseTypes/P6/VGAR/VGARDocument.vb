Imports ObroFen.Common.SystemHelper
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.ModelWorkingDataServices

Imports PO7DataClassLibrary.ComponentModel
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.VGAR
''' -----------------------------------------------------------------------------------------------------------
''' Project	 : Procontrol6
''' Class	 : VGARDocument
''' 
''' -----------------------------------------------------------------------------------------------------------
''' <summary>
''' Document for P60 VGAR Project-Global Attributes
''' </summary>
''' -----------------------------------------------------------------------------------------------------------
<ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.VGAR")> _
Public Class VGARDocument
    Inherits ObroFen.Data.Specialized.ModelDocument

    'register column information with the system
    Private Shared ReadOnly _void As Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

#Region " Construction and Destruction "

    ''' <summary>
    ''' Nothing is set up per instance. Column definitions are registered by the shared field
    ''' initializer above, which runs once for the type rather than once per document.
    ''' </summary>
    Public Sub New()

    End Sub

#End Region

#Region "ModelDocument overrides"


    ''' -----------------------------------------------------------------------------------------
    ''' <summary>
    ''' Creates a default row container
    ''' </summary>
    ''' <returns>A default row container for the table</returns>
    ''' -----------------------------------------------------------------------------------------
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        ' Passing Me ties the new table to this document as its owner. Each call returns a fresh
        ' VGARTable, so any rows in it start empty.
        Return New VGARView.VGARTable(Me)
    End Function

#End Region

#Region "IValidatable overrides"

    ''' -----------------------------------------------------------------------------------------
    '''<summary>
    ''' Overrides the Validate method to provide data consistency checking for the data model
    '''</summary>
    ''' -----------------------------------------------------------------------------------------
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)

    End Sub

    Public Class MissingRefIDHandler
    End Class
#End Region

End Class
End Namespace
