' Defines the model document registered as "P6.KOMU"; a shared field loads the column definitions
' when the type is initialized, and the document's rows live in a KOMU table that it creates
' itself.
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.KOMU

  <ModelDocument("P6.KOMU")>
  Public Class KOMUDocument : Inherits ModelDocument

#Region "Private Variables"

    ' Aktiviere KOMU Tabellen Informationen
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

#End Region ' Private Variables

#Region "Properties"

#End Region ' Properties

#Region "Methods Document"

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
      ' The table receives this document as its owner.
      Return New KOMUView.KOMUTable(Me)
    End Function

    ''' <summary>
    ''' Validation is empty and sealed, so derived documents cannot add checks here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
    End Sub

#End Region ' Methods Document

#Region "SubClass"

    Public Class MissingRefIDHandler

    End Class

    ' SubClass

#End Region


  End Class

End Namespace
