Option Strict Off
Imports ObroFen
Imports System.ComponentModel
Imports ObroFen.Common
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.ModelDocument
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Specialized.Document
Imports ObroFen.Data
Imports ObroFen.Common.Helper
Imports ObroFen.Common.Rcd
Imports System.Runtime.CompilerServices
Imports PO7DataClassLibrary.BaseTypes
Imports ObroFen.Converter
Imports PO7DataClassLibrary.Helper
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.P6.K020ADRS

    ''' <summary>
    ''' Class to provide the data interface of K020ADRS
    ''' </summary>
    ''' <remarks>No logic to implement</remarks>
    <ModelDocument("P6.K020ADRS")>
    Public Class K020ADRSDocument
        Inherits ModelDocument

        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()
        ''' <summary>
        ''' Create the MainRowContainer
        ''' </summary>
        ''' <returns></returns>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K020ADRSView.K020ADRSTable(Me)
        End Function


        ''' <summary>
        ''' Check/Execute special validation rules on doc level
        ''' </summary>
        ''' <param name="vc">validation context</param>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub

        Public Class MissingRefIDHandler

        End Class
    End Class

End Namespace
