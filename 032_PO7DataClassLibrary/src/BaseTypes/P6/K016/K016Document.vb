Imports PatConstants
Imports ObroFen.Common.ModelObjectBase
Imports ObroFen.Common
Imports ObroFen.Data


Namespace BaseTypes.P6.K016

    ''' <comment>
    ''' Dieser Code sollte automatisch generiert worden sein. 
    ''' Falls ein event bereits vorhanden sein sollte - hier entfernen (Zuordnung steht schon in der KDC_bP6_K001ST01View)
    ''' </comment>
    <ObroFen.ComponentModel.Server.ModelDocument("P6.K016")>
    Public Class K016Document
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' The shared initializer makes LoadDefinitions run once, when this type is initialized,
        ''' before any K016Document is used.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()

        End Sub

#Region "Methods to override"
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K016View.K016Table(Me)
        End Function
#End Region

#Region "Validation"
        ''' <summary>
        ''' NotOverridable means derived types cannot add checks here. The empty body adds no
        ''' validation of its own.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)

        End Sub

#End Region

        Public Class MissingRefIDHandler
        End Class

    End Class

End Namespace
