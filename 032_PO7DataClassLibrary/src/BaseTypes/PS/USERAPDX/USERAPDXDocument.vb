' Defines the model document registered as PS.USERAPDX, which keeps its main rows in a
' USERAPDXTable bound to itself.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Common
Imports ObroFen.Data
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.PS.USERAPDX
  <ModelDocument("PS.USERAPDX")>
  Public Class USERAPDXDocument
    Inherits ObroFen.Data.Specialized.ModelDocument
    ''' <summary>
    ''' Initializing this shared field runs LoadDefinitions once, with the type's shared
    ''' initialization.
    ''' </summary>
    Private Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      Return New USERAPDXView.USERAPDXTable(Me)
    End Function

#Region "Validate"
    ''' <summary>
    ''' Empty and NotOverridable, so subclasses cannot add document-level validation rules.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)
    End Sub
#End Region

    Public Class MissingRefIDHandler

    End Class

  End Class

End Namespace
