' Defines the model document tagged with key PO.S017; its shared initialization triggers column
' definition loading, and it supplies an S017View.S017Table as its main row container.
#Region "Option Statements"

Option Explicit On
Option Strict On
Option Infer Off

#End Region

#Region "Imports Statements"

Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.ValidationSupport

#End Region

Namespace BaseTypes.PO.S017

   #Region "Type S017Document struttura locale del tipo"

   <ObroFen.ComponentModel.Server.ModelDocument("PO.S017")>
   Public Class S017Document : Inherits ModelDocument

      #Region "void attribute (per il caricamento delle definizioni)"

      ''' <summary>
      ''' Initializing this shared field runs ColumnInfoCollectionDefinition.LoadDefinitions during
      ''' the class's shared initialization; the returned value is not read in this class.
      ''' </summary>
      Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

      #End Region

      #Region "Protected methods"

      ''' <summary>
      ''' Each call builds a new table and passes this document to it, tying the table to this
      ''' instance.
      ''' </summary>
      Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
         Return New S017View.S017Table(Me)
      End Function

      #Region "Validate method"

      Protected Overrides NotOverridable Sub Validate(ByVal vc As Validation.ValidationContext)

      End Sub

      #End Region

      #End Region

      Public Class MissingRefIDHandler

      End Class
   End Class

   #End Region

End Namespace
