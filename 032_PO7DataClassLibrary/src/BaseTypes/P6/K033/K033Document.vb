' Declares the document type registered as "P6.K033". Its main row container is a K033Table built
' with the document itself, and its Validate override does nothing and cannot be overridden again.
Option Strict On
Option Explicit On

Imports ObroFen.ComponentModel.Server
Imports Constants = PatConstants
Imports ObroFen.Data.Validation
Imports ObroFen.Common

Namespace BaseTypes.P6.K033
    <ModelDocument("P6.K033")>
    Public Class K033Document
        Inherits ObroFen.Data.Specialized.ModelDocument


        ''' <summary>
        ''' Calls LoadDefinitions during the class's shared initialisation; the stored value is
        ''' never read here.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions

        Public Class MissingRefIDHandler


        End Class


        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer

            Return New K033View.K033Table(Me)

        End Function

        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
        End Sub


    End Class
End Namespace
