Option Strict On
Option Infer Off

Imports PatConstants
Imports ObroFen
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Interfaces
Imports ObroFen.Common
Imports System.ComponentModel

Namespace BaseTypes.PI.CUBE
    <ModelDocument("PI.CUBE")> _
    Public Class CUBEDocument
        Inherits ModelDocument


        ''' <summary>
        ''' A shared field initializer runs once, before the type is first used, so the column
        ''' definitions load before any document exists. The returned value is kept only to force
        ''' that call.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()


        Public Sub New()
            ExtendedProperties.Item("CompositeListTable") = True
        End Sub


        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New CUBEView.CUBETable(Me)
        End Function


        Protected NotOverridable Overrides Sub Validate( _
            ByVal vc As ValidationContext)

        End Sub

        Public Class MissingRefIDHandler
        End Class
    End Class
End Namespace
