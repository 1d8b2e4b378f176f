Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Common
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.ATTS
Imports ObroFen.Interfaces
Imports ObroFen.Common.Types
Imports ObroFen.Common
Imports PatConstants.PO
Imports PATUOWSLib
Imports ObroFen.Common.CommonFunctions


Namespace BaseTypes.PO.TODO

    ''' <summary> TODO Document </summary>
    ''' <remarks> TODO Document </remarks>
    <ModelDocument("PO.TODO")>
    Public Class TODODocument
        Inherits ModelDocument

        ''' <summary>
        ''' The shared initializer runs LoadDefinitions once, when the type is initialized. That
        ''' happens before the first instance is constructed.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

#Region "Constructors"

        ''' <summary> Constructor </summary>
        ''' <remarks> Creates a new instance of the <see cref="TODODocument">TODODocument</see> class. </remarks>
        Public Sub New()
            MyBase.New()
            ' The flag is set after the base constructor, so it is already in place on every new
            ' document.
            ExtendedProperties("CompositeListTable") = True
        End Sub

#End Region

#Region "Properties & Fields"

        'NoX Set on TODO / TODOHead / TODOLine
#End Region

#Region "ModelDocument Implementation"
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New TODOView.TODOTable(Me)
        End Function

#End Region
#Region "Overriden Methods"

        ''' <summary>
        ''' This is sealed and empty, so subclasses cannot add document-level validation here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
            ' Do custom Validation here
        End Sub

#End Region

        Public Class MissingRefIDHandler
            Public Sub New() ' Must stay empty
            End Sub
        End Class

    End Class 'TODODocument


End Namespace 'BaseTypes.PO.TODO
