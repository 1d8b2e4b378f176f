Imports ObroFen.Data.Specialized
Imports ObroFen
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Extensions.Generic
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel.Server.CustomImplementation
Imports ObroFen.Common
Imports ObroFen.Transactions

Namespace BaseTypes.PS.EXECWOFL
''' <summary>
'''    The EXECWOFLDocument, derived from ModelDocument and marked with the
'''    component model meta data for the document "PS.EXECWOFL".
''' </summary>
''' <remarks>
''' </remarks>
<ModelDocumentAttribute("PS.EXECWOFL")>
Public Class EXECWOFLDocument
    Inherits ObroFen.Data.Specialized.ModelDocument

    ''' <summary>
    ''' Shared field initializers run before the first instance is constructed or any shared member
    ''' is used. So LoadDefinitions runs once per application domain, before any EXECWOFLDocument
    ''' exists.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()
    End Sub

    ''' <summary>
    '''    Create the Row Container which provides the main row for the document.
    ''' </summary>
    ''' <returns>
    ''' A ModelRowContainer providing the top level (main) row for the given
    ''' document
    ''' </returns>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer

        ' The document passes itself to the table it creates as its main row container.
        Return New EXECWOFLView.EXECWOFLTable(Me)

    End Function

    ''' <summary>
    ''' NotOverridable with an empty body means subclasses cannot add document-level checks here,
    ''' and this document adds none.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
    End Sub

    ''' <summary>
    ''' Missing reference id handler.
    ''' </summary>
    ''' <remarks></remarks>
    Public Class MissingRefIDHandler
        Public Sub New()
        End Sub
    End Class
End Class
End Namespace
