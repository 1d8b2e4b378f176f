' Model document registered as "P6.K018" that keeps its main rows in a K018Table bound to itself
' and performs no validation of its own.
Option Strict On

Imports PatConstants
Imports ObroFen.Common.SystemHelper
Imports ObroFen.ComponentModel.Base
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.K018
    <ModelDocument("P6.K018")>
    Public Class K018Document
        Inherits ModelDocument

        ''' <summary>
        ''' Runs LoadDefinitions once, at type initialization, before any instance exists.
        ''' </summary>
        Private Shared ReadOnly _void As Void = Global.PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
            MyBase.New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K018View.K018Table(Me)
        End Function

        ''' <summary>
        ''' NotOverridable and empty, so derived documents cannot add checks here.
        ''' </summary>
        Protected Overrides NotOverridable Sub Validate(vc As ValidationContext)

        End Sub

        Public Class MissingRefIDHandler
            Public Sub New()
            End Sub
        End Class

    End Class

End Namespace
