' Defines the document for "P6.TAXA", which loads column definitions once and keeps its main rows
' in a TAXAView.TAXATable.
Option Explicit On

Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Validation.Specialized
Imports ObroFen.Data.NetTables
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Utils

Namespace BaseTypes.P6.TAXA

<ModelDocument("P6.TAXA")>
Public Class TAXADocument
    Inherits ObroFen.Data.Specialized.ModelDocument

    ''' <summary>
    ''' The shared initializer runs LoadDefinitions before the first instance is built; the field
    ''' only forces that call.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()


    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' This override is sealed and empty, so derived documents cannot add checks here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)

    End Sub

    Public Class MissingRefIDHandler

    End Class

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        ' Passing Me ties the new table to this document.
        Return New TAXAView.TAXATable(Me)
    End Function

End Class

End Namespace
