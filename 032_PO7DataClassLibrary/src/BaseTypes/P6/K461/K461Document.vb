' Defines the model document marked with the key "P6.K461", whose main rows live in a
' K461View.K461Table built for each document instance.
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel.Interfaces
Imports ObroFen.ComponentModel.Server
Imports PO7DataClassLibrary.ValidationSupport
Imports PO7DataClassLibrary.Entities
Imports PO7DataClassLibrary.ERP.Interfaces

Namespace BaseTypes.P6.K461

    <ModelDocumentAttribute("P6.K461")>
    Public Class K461Document
        Inherits ModelDocument


        ''' <summary>
        ''' Being a Shared field initializer, this runs once per type, so LoadDefinitions is called
        ''' before the first K461Document is created or any shared member is used.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()


#Region ""


        Public Class MissingRefIDHandler


        End Class

#End Region


        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Passing Me binds the new table to this document, so the table belongs to the
            ' instance that requested it.
            Return New K461View.K461Table(Me)
        End Function

        ''' <summary>
        ''' Does Vakujärjestelmän täyttöselvityksen data validation
        ''' </summary>
        ''' <param name="vc"></param>
        ''' <remarks></remarks>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)


        End Sub

    End Class

End Namespace
