' Ties the "PS.USERPATH" model key to a document whose main rows live in a USERPATHTable owned by
' that document; loading column definitions is triggered once when the type is first initialized,
' and validation adds no checks of its own.
Imports PO7DataClassLibrary.BaseTypes.PS.USERPATH.USERPATHView
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Common
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.PS.USERPATH
    <ModelDocument("PS.USERPATH")> Public Class USERPATHDocument
        Inherits ModelDocument

        ''' <summary>
        ''' As a shared field initializer, this runs LoadDefinitions once per type initialization,
        ''' before any instance is constructed.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

#Region "Construction"

        Public Sub New()
            MyBase.New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Passing Me binds the table to this document instance.
            Return New USERPATHTable(Me)
        End Function

#End Region 'Construction

#Region "Methods"

        ''' <summary>
        ''' NotOverridable stops derived documents from replacing this empty validation step.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
        End Sub

#End Region 'Methods

        Public Class MissingRefIDHandler
        End Class


    End Class
End Namespace
