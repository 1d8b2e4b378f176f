' Registers a model document under "P6.DOVE" whose main row container is a DOVETable tied to the
' document. Its Validate override is empty, and it declares a callback interface that adds a file
' creation date lookup.
Imports System.CodeDom.Compiler
Imports ObroFen
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Query
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Common
Imports PatConstants

Namespace BaseTypes.P6.DOVE

    <ObroFen.ComponentModel.Server.ModelDocument("P6.DOVE")>
    Public Class DOVEDocument
        Inherits Global.ObroFen.Data.Specialized.ModelDocument
        ''' <summary>
        ''' This initializer is kept for its side effect: LoadDefinitions runs once when the type is
        ''' initialized.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New DOVEView.DOVETable(Me)
        End Function

        ' Intentionally do not use base class framework for this...
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub

        Public Class MissingRefIDHandler
        End Class

        ''' <summary>
        ''' Combines two callback roles with a lookup that returns a DateTime for a string argument.
        ''' </summary>
        Public Interface IDoveCallback
            Inherits IGetDocumentCallback, IHost
            Function GetCreationDateOfFile(ByVal first As String) As DateTime

        End Interface

    End Class

End Namespace
