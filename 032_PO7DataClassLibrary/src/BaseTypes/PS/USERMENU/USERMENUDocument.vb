' Registers a model document under the "PS.USERMENU" key that builds a USERMENUTable as its main
' rows and performs no validation.
Imports System.Runtime.CompilerServices

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel.Server

Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.PS.USERMENU

  <ModelDocument("PS.USERMENU")>
  Public Class USERMENUDocument
    Inherits ModelDocument
    ''' <summary>
    ''' Runs LoadDefinitions once, when the type is first initialized, before any instance exists.
    ''' </summary>
    Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()
    End Sub

    Public Class MissingRefIDHandler

    End Class

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      Return New USERMENUView.USERMENUTable(Me)
    End Function

    ''' <summary>
    ''' Sealed and empty, so subclasses cannot add checks here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
    End Sub

  End Class


End Namespace
