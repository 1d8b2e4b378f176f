' Defines the model document for "P6.K067": a shared field initializer runs the column definition
' loading, the document creates a K067Table as its main row container, and it adds no
' document-level validation.
Imports ObroFen.Common.SystemHelper
Imports ETWLogging.LoggingLib
Imports System.Data.Common
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports System.ComponentModel.DataAnnotations
Imports System.ComponentModel.DataAnnotations.Schema
Imports System.ComponentModel
Imports ObroFen.ComponentModel.Server
Imports Data = ObroFen.Data
Imports POLib = ObroFen.Common
Imports ObroFen.Utils
Imports ObroFen.SystemLanguage
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Validation.MessageGeneratorSystem
Imports ObroFen.Common.ApplicationConstants
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.P6.K067

    <Server.ModelDocument("P6.K067")> Public Class K067Document
        Inherits ModelDocument

        'Für die Auslösung der Static Ctors. Die Reihenfolge lässt sich offensichtlich nicht selbst bestimmen
        Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()

        ''' <summary>
        ''' Passes this document to the K067Table constructor, so the main table receives its owning
        ''' document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K067View.K067Table(Me)
        End Function

#Region "Validierung"
        ''' <summary>
        ''' Sealed and empty, so subclasses cannot add checks here and this document runs no
        ''' validation of its own.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As Data.Validation.ValidationContext)

        End Sub
#End Region

        Public Class MissingRefIDHandler
        End Class

    End Class


End Namespace
