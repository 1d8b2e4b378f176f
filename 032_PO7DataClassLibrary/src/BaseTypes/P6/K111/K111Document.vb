Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.K111

  <ModelDocument("P6.K111")> _
  Public Class K111Document
    Inherits ModelDocument

#Region " Partial Class Methods "

  ''' <summary>
  ''' Assigned only so the column definitions load once, when this type's shared fields are
  ''' initialized; the value is not used here.
  ''' </summary>
  Private Shared ReadOnly [_void] As ObroFen.Common.SystemHelper.Void = _
    ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

#End Region

#Region " Document Methods "

    ''' <summary>
    ''' Forces the creation of the <see cref="K111View.K111Table"/>.
    ''' </summary>
    Protected Overloads Overrides Function CreateMainRowContainer() As ModelRowContainer
      ' Passing Me ties the new table to this document.
      Return New K111View.K111Table(Me)
    End Function

#End Region

#Region " Validation "

    ''' <summary>
    ''' NotOverridable, so derived documents cannot add checks of their own.
    ''' </summary>
    Protected Overloads NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
      'here are no additional tests needed as all specified fields must exist in this context.
    End Sub

#End Region

#Region " Error Correction "

    Public Class MissingRefIDHandler

    End Class

#End Region

  End Class

End Namespace
