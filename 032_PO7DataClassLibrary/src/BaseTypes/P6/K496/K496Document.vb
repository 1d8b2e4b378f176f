' Defines the document type registered under "P6.K496", which uses a K496Table as its main row
' container and loads column definitions once per type.
Option Explicit On
Option Strict On

Imports PO7DataClassLibrary.BaseTypes.P6.K496.K496View
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Validation
Imports System.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Common.Resources
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Common.SystemHelper.ObjectHelper

Namespace BaseTypes.P6.K496
    <ModelDocument("P6.K496")> Public Class K496Document
        Inherits Data.Specialized.ModelDocument

        ''' <summary>
        ''' Kept only so the shared initializer runs LoadDefinitions once, before the type is first
        ''' used.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer
            ' Passing Me ties the new table to this document instance.
            Return New K496Table(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub

        Public Class MissingRefIDHandler
        End Class

    End Class

End Namespace
