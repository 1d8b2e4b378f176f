Namespace BaseTypes.GS.NERO

#Region "Test GS.NERO"

    <ObroFen.ComponentModel.Server.ModelDocumentAttribute("GS.NERO")>
    Public Class NERODocument
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' Dieses muß für alle Dokument Type Klassen mit Spalteninormationen auf Modul-Ebne deklariert werden
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()
        ''' <summary>
        ''' Das muß so auf Modul oder Namespace ebene übernommen werden. Am besten sollte es für den TPS die Schemaobjekt Klasse sein
        ''' </summary>
        Public Class MissingRefIDHandler
        End Class


        Public Sub New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            ' The main rows are held in a new NEROTable, created with this document passed in.
            Return New NEROView.NEROTable(Me)
        End Function

        ''' <summary>
        ''' Empty and sealed, so this document type runs no validation of its own, and derived types
        ''' cannot add any by overriding it.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)
        End Sub

    End Class

#End Region

End Namespace
