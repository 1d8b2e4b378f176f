' Declares the model document registered under "PO.MCHO". Its main row container is an
' MCHOView.MCHOTable built with the document as parent, and its Validate override, which
' subclasses cannot override, adds no checks.
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports PatConstants
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.PO.MCHO
    
    <ModelDocument("PO.MCHO")>  _
    Public Class MCHODocument
        Inherits ObroFen.Data.Specialized.ModelDocument
        
        ''' <summary>
        ''' Calls ColumnInfoCollectionDefinition.LoadDefinitions once, during the shared
        ''' initialization of this class.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()
        
        Public Sub New()
                MyBase.New
        End Sub
        
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New MCHOView.MCHOTable(Me)
        End Function
        
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
        End Sub
        
        Public Class MissingRefIDHandler
        End Class
        
    End Class
    
End Namespace
