' Declares the "P6.BAHW" model document, whose main row container is a BAHWTable bound to this
' document, and loads the column info definitions once for the type.
Option Strict On
Option Explicit On

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Validation
Imports PO7DataClassLibrary.BaseTypes.P6.P6BASE
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.ComponentModel.Server
Imports Lib04.StringHelper

Namespace BaseTypes.P6.BAHW


    <ModelDocument("P6.BAHW")>
    Public Class BAHWDocument : Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' The shared initializer calls LoadDefinitions once per type; the field only holds its
        ''' Void result.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Class MissingRefIDHandler

        End Class

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New BaseTypes.P6.BAHW.BAHWView.BAHWTable(Me)
        End Function

        ''' <summary>
        ''' NotOverridable stops subclasses from replacing this validation step.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub


    End Class


End Namespace
