Imports System.ComponentModel
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Validation
Imports ObroFen.Data
Imports ObroFen.Common
Imports PO7DataClassLibrary.ValidationSupport


Namespace BaseTypes.P6.AGEB

<ModelDocument( "P6.AGEB" )>
Public Class AGEBDocument
  Inherits ObroFen.Data.Specialized.ModelDocument


  ''' <summary>
  ''' The value is never read. The shared initializer exists only so that LoadDefinitions runs once,
  ''' when this type is first used.
  ''' </summary>
  Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

#Region "Document Infrastructure"
#Region "Document Inits"

  Public Sub New

  End Sub


  Protected Overrides Function CreateMainRowContainer As ModelRowContainer
    ' Each document builds its own main table and passes itself to it.
    Return New AGEBView.AGEBTable( Me )
  End Function


#End Region


  ''' <summary>
  ''' NotOverridable: derived documents cannot replace this validation step.
  ''' </summary>
  Protected NotOverridable Overrides Sub Validate( vc As ValidationContext )
  End Sub

#Region "Public Access to object declaration environment"


#End Region


#End Region

  Public Class MissingRefIDHandler

    Public Sub New

    End Sub

  End Class

End Class

End Namespace
