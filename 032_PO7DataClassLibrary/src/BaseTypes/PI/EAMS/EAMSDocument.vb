' Registers a model document under the "PI.EAMS" key, flags each instance as a composite list
' table, and supplies an EAMSView.EAMSTable bound to itself as its main row container.
Imports ObroFen
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.Common

Namespace BaseTypes.PI.EAMS
  <ModelDocument("PI.EAMS")>
  Public Class EAMSDocument
    Inherits Data.Specialized.ModelDocument

    ''' <summary>
    ''' The shared initializer makes LoadDefinitions run once, during type initialization, before
    ''' the first instance is created.
    ''' </summary>
    Private Shared ReadOnly _void As Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()
      ExtendedProperties("CompositeListTable") = True
    End Sub

    Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer
      Return New EAMSView.EAMSTable(Me)
    End Function

#Region " Validation "
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)

    End Sub

#End Region

    Public Class MissingRefIDHandler
    End Class

  End Class
End Namespace
