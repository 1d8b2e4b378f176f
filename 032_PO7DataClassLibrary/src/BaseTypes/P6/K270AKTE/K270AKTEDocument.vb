' Registers this model document under the key P6.K270AKTE, loads column definitions once when the
' type initializes, and supplies a K270AKTETable as its main row container.
Imports System.ComponentModel
Imports Lib04
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data.Care
Imports ObroFen.Data.Care.Schema
Imports ObroFen.Data.Care.Schema.Care
Imports ObroFen.Data.Specialized
Imports ObroFen.Documents
Imports System.Data.SqlClient
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports System.Runtime.CompilerServices
Imports ObroFen.Data.Validation.ValidationContext
Imports ObroFen.ComponentModel.Server
Imports PO7DataClassLibrary.ValidationSupport
Imports PO7DataClassLibrary.BaseTypes.P6.K270AKTE.K270AKTEView
Namespace BaseTypes.P6.K270AKTE
    <ModelDocument("P6.K270AKTE")>
    Public Class K270AKTEDocument
        Inherits ModelDocument
        ''' <summary>
        ''' Its only purpose is the initializer: LoadDefinitions runs before the first instance of
        ''' this document is created.
        ''' </summary>
        Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' The table is given this document as its owner.
            Return New K270AKTETable(Me)
        End Function
        ''' <summary>
        ''' Sealed and empty, so this document and any subclass add no checks through this override.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)
        End Sub

        Public Class MissingRefIDHandler

        End Class
    End Class

End Namespace
