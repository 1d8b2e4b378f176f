' Defines the model document tagged "P6.REIN", whose main rows are held in a REINTable and whose
' own validation step does nothing.
Imports PO7DataClassLibrary.BaseTypes.P6
Imports PO7DataClassLibrary.BaseTypes.P6.REIN.REINView
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Common.SystemHelper
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports Void = ObroFen.Common.SystemHelper.Void

Namespace BaseTypes.P6.REIN

    <ModelDocument("P6.REIN")>
    Public Class REINDocument
        Inherits ModelDocument


#Region "Static definitions"

        ''' <summary>
        ''' Assigning this shared field runs LoadDefinitions during the class's shared
        ''' initialization, so column definitions load once, before the first REINDocument is
        ''' created.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()


#End Region



#Region "Method Members"

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Passing Me gives the new REINTable a reference to its owning document.
            Return New REINTable(Me)
        End Function


        '   Validation

        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
        End Sub

#End Region




#Region "MissingRefIDHandler"

        Public Class MissingRefIDHandler


        End Class


#End Region

    End Class

End Namespace
