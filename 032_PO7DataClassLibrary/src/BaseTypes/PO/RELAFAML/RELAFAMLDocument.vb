Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Common.SystemHelper
Imports PO7DataClassLibrary.ValidationSupport


Namespace BaseTypes.PO.RELAFAML

    ''' <summary>
    ''' Document (model) for the table RELAFAML
    ''' </summary>
    <ModelDocumentAttribute("PO.RELAFAML")>
    Public Class RELAFAMLDocument
        Inherits ObroFen.Data.Specialized.ModelDocument
        ''' <summary>
        ''' Document (model) for the table RELAFAML
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#Region "Definitions for columninfos"
        ''' <summary>
        ''' Runs once, as part of the type's shared initialization; the result is never read. An
        ''' exception here surfaces as TypeInitializationException.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()
#End Region

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New RELAFAMLView.RELAFAMLTable(Me)
        End Function

        ''' <summary>
        ''' Empty and NotOverridable: this document applies no validation rules, and derived classes
        ''' cannot add any by overriding Validate.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
        End Sub

        ''' <summary>
        ''' Class for the missing ID handling
        ''' </summary>
        Public Class MissingRefIDHandler
            ''' <summary>
            ''' Class for the missing ID handling
            ''' </summary>
            Public Sub New()
            End Sub
        End Class

    End Class


End Namespace
