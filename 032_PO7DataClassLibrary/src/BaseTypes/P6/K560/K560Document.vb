' Model document tagged "P6.K560" whose main rows live in a K560View.K560Table, adding no
' validation of its own.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Common.DatabaseSupport
Imports ObroFen.Common.DatabaseProvider
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Common.SystemHelper
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.P6.K560

    <ModelDocument("P6.K560")>
    Public Class K560Document
        Inherits ModelDocument


        ''' <summary>
        ''' The shared initializer runs LoadDefinitions once, before the first K560Document is
        ''' created.
        ''' </summary>
        Private Shared Shadows ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions


        Public Sub New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K560View.K560Table(Me)
        End Function


        ''' <summary>
        ''' Sealed and empty, so neither this class nor any subclass adds checks here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
        End Sub

        Public Class MissingRefIDHandler
        End Class

    End Class

End Namespace
