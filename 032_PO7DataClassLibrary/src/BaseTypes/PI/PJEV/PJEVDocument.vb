' Registers a model document under "PI.PJEV" whose main rows are held in a PJEVView.PJEVTable tied
' to this instance; validation adds no checks.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Common.SystemHelper
Imports PO7DataClassLibrary.ValidationSupport
Namespace BaseTypes.PI.PJEV
<ModelDocument("PI.PJEV")>
Public Class PJEVDocument
    Inherits ModelDocument
    ''' <summary>
    ''' Runs LoadDefinitions once per type, before the first instance exists.
    ''' </summary>
    Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()
        MyBase.New()
    End Sub
#Region "Load Data Tables"

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New PJEVView.PJEVTable(Me)
    End Function

#End Region


#Region "Validate"

    ''' <summary>
    ''' Sealed and empty, so subclasses cannot add checks here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
    End Sub

#End Region

    Public Class MissingRefIDHandler
        Public Sub New()
        End Sub
    End Class
End Class

End Namespace
