' Registers a model document under "PS.FRMO" whose main row container is an FRMOTable, with
' validation column definitions loaded during the class's shared initialization.
Imports PO7DataClassLibrary.BaseTypes.PS.FRMO.FRMOView
Imports ObroFen.Common
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Namespace BaseTypes.PS.FRMO
    <ModelDocument("PS.FRMO")>
    Public Class FRMODocument
        Inherits ModelDocument


        ''' <summary>
        ''' The field is there so that LoadDefinitions runs once for this class as part of its
        ''' shared initialization.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        ''' <summary>
        ''' Creates the main row container.
        ''' </summary>
        ''' <returns>a FRMOTable</returns>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New FRMOTable(Me)
        End Function

        ''' <summary>
        ''' NotOverridable stops derived documents from replacing this Validate, and the body adds
        ''' no checks.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)


        End Sub

        Public Class MissingRefIDHandler
        End Class
    End Class
End Namespace'BaseTypes.PS.FRMO
