' Declares the model document tagged "PV.PV07": its main rows live in a PV07Table bound to the
' document, and its validation does nothing.
Imports ObroFen
Imports ObroFen.ComponentModel.Server
Imports PO7DataClassLibrary.BaseTypes.CO.CO20.SoftFunctionLibrary
Imports PO7DataClassLibrary.BaseTypes.CO.CO20.SoftFunctionLibrary.TableValidation
Imports ObroFen.Common
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Common.ComponentModelHelper
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Namespace BaseTypes.PV.PV07
    <ModelDocument("PV.PV07")> _
    Public Class PV07Document
        Inherits ModelDocument


        ''' <summary>
        ''' Runs ColumnInfoCollectionDefinition.LoadDefinitions once, as part of this class's shared
        ''' initialization.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition. _
        LoadDefinitions()

        Public Sub New()
        End Sub


        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Passes Me so the new table is tied to this document instance.
            Return New PV07View.PV07Table(Me)
        End Function


        ''' <summary>
        ''' NotOverridable with an empty body, so subclasses cannot add their own validation here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
        End Sub


        Public Class MissingRefIDHandler

        End Class

    End Class
End Namespace
