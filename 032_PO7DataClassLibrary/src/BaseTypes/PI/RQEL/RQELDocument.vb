' Declares the model document tagged "PI.RQEL", flagged as a composite list table, whose main rows
' are held in an RQELView.RQELTable and whose validation does nothing.
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.PI.RQEL
<ModelDocument("PI.RQEL")>
Public Class RQELDocument
    Inherits ModelDocument

    Public Sub New()
        ' Set composite list table flag for document
        MyBase.ExtendedProperties("CompositeListTable") = True
    End Sub
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New RQELView.RQELTable(Me)
    End Function 'CreateMainRowContainer

    ''' <summary>
    ''' The shared initializer makes LoadDefinitions run once before the class is first used; the
    ''' stored value is never read here.
    ''' </summary>
    Private Shared ReadOnly _
        _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

    ''' <summary>
    ''' Sealed and empty, so derived documents cannot add checks and MyBase.Validate is never
    ''' called.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
    End Sub

    Public Class MissingRefIDHandler
        Public Sub New()
        End Sub
    End Class
End Class
End Namespace
