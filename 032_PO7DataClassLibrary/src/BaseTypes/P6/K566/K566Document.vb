' Defines a model document registered under "P6.K566" that builds a K566Table as its main row
' container and performs no validation of its own.
Option Explicit On
Option Infer Off
Imports System.ComponentModel
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Common
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Validation


Namespace BaseTypes.P6.K566

   <ModelDocument("P6.K566")>
   Public Class K566Document
      Inherits ObroFen.Data.Specialized.ModelDocument

      ''' <summary>
      ''' Shared initializer runs LoadDefinitions once, when the type is first used; this class
      ''' never reads the field.
      ''' </summary>
      Private Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

      Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
         Return New K566View.K566Table(Me)
      End Function

      ''' <inheritdoc />
      Public Sub New()
      End Sub

      ''' <summary>
      ''' Sealed and empty, so derived documents cannot add checks here.
      ''' </summary>
      Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
      End Sub

      Public Class MissingRefIDHandler
         Public sub new()
         End sub

      End Class

   End Class
End Namespace
