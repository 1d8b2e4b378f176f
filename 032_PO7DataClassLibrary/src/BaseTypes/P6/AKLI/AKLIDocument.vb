' Declares the document type registered under the key P6.AKLI, whose main rows are held in an
' AKLIView.AKLITable and whose validation adds no checks.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Validation
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Descriptors
Imports ColumnInfosDump
Imports System.Data.SqlClient
Imports ObroFen.ComponentModel.Server

Namespace BaseTypes.P6.AKLI
    <ModelDocument("P6.AKLI")>
    Partial Public Class AKLIDocument
        Inherits ModelDocument

        ''' <summary>
        ''' The shared initializer runs LoadDefinitions once, before the class is first used, so the
        ''' column definitions are loaded before any AKLIDocument is built.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

#Region "Cstr"
        Public Sub New()
            MyBase.New()
        End Sub
#End Region 'Cstr

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New AKLIView.AKLITable(Me)
        End Function

#Region "PropGen"
#End Region ' PropGen

#Region "Validation"
        ''' <summary>
        ''' NotOverridable blocks subclasses from adding checks here, and the empty body means
        ''' validation does nothing for this document.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub
#End Region 'Validation

#Region "MissingRefIDHandler"
        Public Class MissingRefIDHandler

        End Class
#End Region 'MissingRefIDHandler

    End Class

End Namespace
