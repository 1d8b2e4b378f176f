' Registers a model document under the key "PS.USERCONTROL" whose main row container is a
' USERCONTROL table owned by the document. Validation is sealed and empty, so no document-level
' checks run here or in subclasses.
Option Strict Off
Imports Microsoft.VisualBasic
Imports System
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel.Server
Imports PatConstants
Imports ObroFen.Data.Util
Imports ObroFen.Software.Service
Imports ObroFen.Data.MetaData
Imports ObroFen.Data.Validation
Imports ObroFen.Common.SystemHelper
Imports PO7DataClassLibrary.ValidationSupport
Namespace BaseTypes.PS.USERCONTROL
    <ModelDocument("PS.USERCONTROL")>
    Public Class USERCONTROLDocument
        Inherits ObroFen.Data.Specialized.ModelDocument
        ''' <summary>
        ''' The shared initializer calls ColumnInfoCollectionDefinition.LoadDefinitions once, before
        ''' the type is first used.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Class MissingRefIDHandler

        End Class

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Each document gets its own main table and passes itself to that table as its owner.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New USERCONTROLView.USERCONTROLTable(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)

        End Sub

    End Class

End Namespace
