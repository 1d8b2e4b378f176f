' Defines the model document registered as "P6.K421", whose main rows are held in a K421Table
' built for this document and whose validation is sealed and performs no checks.
Option Explicit On
Option Strict On
Option Infer Off

Imports PO7DataClassLibrary
Imports ObroFen
Imports ObroFen.Common.SystemHelper
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Imports PO7DataClassLibrary.BaseTypes.P6.K421.K421View
Imports TaldaTia.Constants.Patterns
Imports TaldaTia.Constants.Patterns.Settings
Imports TaldaTia.Constants.Patterns.WBMgmnt
Imports Jalnevel.Common

Namespace BaseTypes.P6.K421

    <ModelDocument("P6.K421")>
    Public Class K421Document
        Inherits ModelDocument

        ''' <summary>
        ''' Held only so that the column info definitions are loaded during this class's shared
        ''' initialization.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' The new table is given this document instance.
            Return New K421Table(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
        End Sub


        Public Class MissingRefIDHandler
        End Class
    End Class

End Namespace
