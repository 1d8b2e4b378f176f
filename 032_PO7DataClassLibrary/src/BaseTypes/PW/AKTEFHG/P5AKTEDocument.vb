' Model document registered as "PW.AKTE" that keeps its rows in a P5AKTETable and checks no
' document-wide rules.
Imports PO7DataClassLibrary.BaseTypes
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Common
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Server

Namespace BaseTypes.PW.AKTEFHG
    <ObroFen.ComponentModel.Server.ModelDocument("PW.AKTE")>
    Public Class P5AKTEDocument
        Inherits ModelDocument

        ''' <summary>
        ''' Exists only so that the shared initializer calls LoadDefinitions for the column
        ''' definitions.
        ''' </summary>
        Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()


        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Passing Me ties the table to this document instance.
            Return New P5AKTEView.P5AKTETable(Me)
        End Function

#Region "Document Validation"

        ''' <summary>
        ''' Sealed and empty, so derived classes cannot add document-level checks.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)

        End Sub

#End Region

#Region " Missing ID handler"
        Public Class MissingRefIDHandler
        End Class
#End Region
    End Class
End Namespace
