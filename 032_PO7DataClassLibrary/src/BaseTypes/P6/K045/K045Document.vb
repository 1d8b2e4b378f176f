' Defines a model document registered under the key "P6.K045" whose main row container is a
' K045View.K045Table. The shared field's initializer runs once when the type is initialised,
' before any instance is used. The sealed Validate override has an empty body, so subclasses
' cannot add validation there.
Imports Lib04
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Data.ModelRowDefinition
Imports ObroFen.Common
Imports ObroFen.Common.SystemHelper
Imports ObroFen.DataRelations
Imports ObroFen.Data.Converter

Namespace BaseTypes.P6.K045
    <ObroFen.ComponentModel.Server.ModelDocument("P6.K045")>
    Public Class K045Document
        Inherits ModelDocument
        ''' <summary>
        ''' Die Klasse ValidationSupport.ColumnInfoCollectionDefinition muss um die statische
        ''' ColumnInfoCollectionDefinitio geladen werden.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions

        Public Sub New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Builds a new K045Table on every call and passes this document to its constructor.
            Return New K045View.K045Table(Me)
        End Function

        ''' <summary>
        ''' Nimmt die Validation via ColumnInfoCollection selbst vor.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)

        End Sub

        ''' <summary>
        ''' Nested class that declares no members.
        ''' </summary>
        Public Class MissingRefIDHandler
        End Class
    End Class
End Namespace
