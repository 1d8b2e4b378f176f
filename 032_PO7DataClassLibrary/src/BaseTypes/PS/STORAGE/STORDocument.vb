' Registers a model document under the "PS.STORAGE" key, whose main row container is an STORTable
' built around this document, and loads column definitions once when the type is first
' initialized.
Imports ObroFen.Common
Imports ObroFen.Common.ResourcesInterface
Imports ObroFen.Common.TextResources
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Specialized
Imports ObroFen.Database
Imports ObroFen.Trace
Imports ObroFen.Logging
Imports ObroFen.Data.Validation

Namespace BaseTypes.PS.STORAGE


    <ModelDocument("PS.STORAGE")> _
    Public Class STORDocument
        Inherits ModelDocument

        ''' <summary>
        ''' As a shared field initializer, this load runs once per type, before the first
        ''' STORDocument is created.
        ''' </summary>
        Private Shared ReadOnly _void As Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

#Region "构造和初始化"

        Public Sub New()
            MyBase.New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Passing Me ties the main table to this document instance.
            Return New STORView.STORTable(Me)
        End Function

#End Region

#Region "数据校验"

#Region "缺失RefID处理工具"

        Public Class MissingRefIDHandler

        End Class

#End Region

        ''' <summary>
        ''' NotOverridable stops subclasses from replacing this validation step.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate( _
                ByVal vc As ValidationContext)


        End Sub

#End Region

    End Class


End Namespace
