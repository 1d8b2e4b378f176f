' Model document registered under the "P6.K121" key, whose main rows are held in a
' K121View.K121Table bound to this document instance; document-level validation is sealed and does
' nothing.
Option Explicit On 
Option Infer Off

Imports System.ComponentModel

Imports ObroFen.ComponentModel.Server
Imports ObroFen

Imports ObroFen.Common.SystemHelper
Imports ObroFen.Common
Imports ObroFen.Common.P7Enums
Imports ObroFen.Data.Validation
Imports ObroFen.Data

Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.P6.K121

    <ModelDocument("P6.K121")>
    Public Class K121Document
        Inherits Specialized.ModelDocument

        ' make sure the column info definitions are loaded
        ' before this class is used.

        Private Shared ReadOnly _void As Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions

        Public Sub New()
            MyBase.New
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Passes Me so the table is built for this document rather than a shared instance.
            Return New K121View.K121Table(Me)
        End Function

        ''' <summary>
        ''' NotOverridable stops derived documents from adding their own validation here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
            ' nothing here.
        End Sub

#Region "Aux/Helper Classes"

        Public Class MissingRefIDHandler

        End Class

#End Region

    End Class

End Namespace
