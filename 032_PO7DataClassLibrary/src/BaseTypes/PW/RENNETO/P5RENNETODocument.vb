' Declares the model document registered under "PW.RENNETO", split over three partial blocks. The
' document's main rows live in a P5RENNETOTable bound to it, and column definitions load during
' the type's shared initialization.
Option Strict On
Option Explicit On
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Security
Imports ObroFen.Security.Rules
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Changes
Imports ObroFen.ComponentModel
Imports ObroFen.Common.SystemHelper
Imports ObroFen.UI.DataRows
Imports ObroFen.Common
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.PW.RENNETO

    <ObroFen.ComponentModel.Server.ModelDocument("PW.RENNETO")>
    Partial Public Class P5RENNETODocument
        Inherits ModelDocument
        ''' <summary>
        ''' Kept only for its initializer: LoadDefinitions runs once as part of shared
        ''' initialization, and the Void result is held but never read.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Each call builds a new table and passes this document to it, tying the container to
            ' its owner.
            Return New P5RENNETOView.P5RENNETOTable(Me)
        End Function


    End Class

    Partial Public Class P5RENNETODocument
        Inherits ModelDocument
        Public Class MissingRefIDHandler
        End Class
    End Class
    Partial Public Class P5RENNETODocument
        Inherits ModelDocument
        ''' <summary>
        ''' NotOverridable prevents derived documents from overriding validation again; this body
        ''' adds no checks.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub
    End Class
End Namespace
