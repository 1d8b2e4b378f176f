' Defines the model document tagged "P6.LKOS", whose main rows live in an LKOSTable tied to the
' document.
#Region "Option Statements"

Option Explicit On
Option Strict On
Option Infer Off

#End Region

#Region "Imports statements"

Imports ObroFen.ComponentModel.Server
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.SystemHelper

#End Region

Namespace BaseTypes.P6.LKOS

#Region "LKOSDocument..."

    <ObroFen.ComponentModel.Server.ModelDocument("P6.LKOS")> _
    Public Class LKOSDocument : Inherits ModelDocument

        ''' <summary>
        ''' Initialising this shared field loads the column definitions once, when the type is
        ''' initialised.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
            MyBase.New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' The table receives this document, so each document gets its own main row container.
            Return New LKOSView.LKOSTable(Me)
        End Function

        ''' <summary>
        ''' The empty, sealed override adds no checks, and derived documents cannot replace it.
        ''' </summary>
        Protected Overrides NotOverridable Sub Validate(ByVal vc As Validation.ValidationContext)
        End Sub

        Public Class MissingRefIDHandler
        End Class

    End Class

#End Region

End Namespace
