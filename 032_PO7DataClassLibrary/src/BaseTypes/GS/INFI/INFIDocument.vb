' Declares the model document registered as GS.INFI, whose main row container is the INFITable
' nested in INFIView, bound to this document. A shared field calls LoadDefinitions once for this
' type, before the document is first used. Validate is sealed with an empty body.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.ComponentModel.Server

Imports DefsGS = PO7DataClassLibrary.BaseTypes.GS
Imports TabDefs = PO7DataClassLibrary.BaseTypes.GS.INFI

Namespace BaseTypes.GS.INFI
    <ObroFen.ComponentModel.Server.ModelDocument("GS.INFI")>
    Public Class INFIDocument
        Inherits ModelDocument

        ' Einmalig Columns erzeugen
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions

#Region "Constructors"
        Public Sub New()
            ' Document mit Tables initialisieren
            '
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Klassenspezifische Abwandlung für Instanzerzeugung
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Erst die Haupttabelle erzeugen und zuweisen
            Return New TabDefs.INFIView.INFITable(Me)
        End Function
#End Region

        ''' <summary>
        ''' NotOverridable, so derived documents cannot add their own checks through this override.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As Validation.ValidationContext)

        End Sub

        Public Class MissingRefIDHandler

        End Class

    End Class

End Namespace
