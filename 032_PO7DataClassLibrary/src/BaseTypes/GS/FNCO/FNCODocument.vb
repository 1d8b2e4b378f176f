Imports ObroFen.ComponentModel.Server
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Linq
Imports PO7DataClassLibrary.BaseTypes.GS.FNAD
Imports PO7DataClassLibrary.BaseTypes.GS.FNBD
Imports PO7DataClassLibrary.BaseTypes.GS.FNCD
Imports PO7DataClassLibrary.BaseTypes.GS.FNCC
Imports PO7DataClassLibrary.BaseTypes.SY.FNGD
Imports ObroFen
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.GS.FNCO

<ModelDocumentAttribute("GS.FNCO")>
Public Class FNCODocument
  Inherits ObroFen.Data.Specialized.ModelDocument

  ''' <summary>
  ''' Calls LoadDefinitions once, when the class's shared fields are initialized, before any
  ''' document instance exists.
  ''' </summary>
  Private Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions

  Public Sub New()
    MyBase.New()
  End Sub


  Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
    Return New FNCOView.FNCOTable(Me)
  End Function


  ''' <summary>
  ''' NotOverridable with an empty body, so no document-level checks run and subclasses cannot add
  ''' any here.
  ''' </summary>
  Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

  End Sub

  Public Class MissingRefIDHandler
    Public Sub New()

    End Sub

  End Class

End Class

End Namespace
