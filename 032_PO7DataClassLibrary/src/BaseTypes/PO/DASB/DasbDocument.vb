' Registers the PO.DASB document, whose main row container is a DASB table bound to the document
' and whose validation adds nothing.
Imports PatConstants
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Common.SystemHelper
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.ComponentModel

Namespace BaseTypes.PO.DASB

    <ModelDocument("PO.DASB")>
    Public Class DASBDocument
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' As a shared field initializer, LoadDefinitions runs once at type initialization, before
        ''' the first document is constructed.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
            MyBase.New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New DASBView.DASBTable(Me)
        End Function

        ''' <summary>
        ''' Being NotOverridable with an empty body, it reports nothing to the context, and
        ''' subclasses cannot change that.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
        End Sub

        Public Class MissingRefIDHandler
        End Class
    End Class

End Namespace
