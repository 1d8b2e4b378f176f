' Declares the document registered as "GS.PRTC", whose main row container is a new PRTCTable bound
' to the document. It adds no validation of its own and seals that step against overrides.
Imports ObroFen.Common
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation


Namespace BaseTypes.GS.PRTC

  <ModelDocument("GS.PRTC")> _
  Public Class PRTCDocument
    Inherits ModelDocument
#Region " Constructors "
    ''' <summary>
    ''' This shared initializer runs LoadDefinitions once, when the type's shared fields are
    ''' initialized, before any document of this type is created.
    ''' </summary>
    Private Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()
    End Sub

#End Region

#Region " Main table accessor "

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
      Return New PRTCView.PRTCTable(Me)
    End Function
#End Region

#Region " Validation "
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
    End Sub
#End Region

#Region " MissingRefIDHandler class "
    Public Class MissingRefIDHandler

#Region " Constructors "

      Public Sub New()
      End Sub


#End Region
    End Class
#End Region
  End Class
End Namespace
