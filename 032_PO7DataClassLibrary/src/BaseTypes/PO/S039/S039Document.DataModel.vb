Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Server

Namespace BaseTypes.PO.S039
''' <summary>Beschreibt ein H-S-T-Dokument. </summary>
<ObroFen.ComponentModel.Server.ModelDocument("PO.S039")>
Public Class S039Document
	Inherits ObroFen.Data.Specialized.ModelDocument
	''' <summary>
	''' The shared initializer runs LoadDefinitions once, when the type is first used. The returned
	''' value is never read.
	''' </summary>
	Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

	''' <summary>
	''' Erstellt ein neues Kopfdokument.
	''' </summary>
	Public Sub New()
	End Sub

	''' <summary>Erzeugt den Zeilencontainer für die Stammdaten. Erzeugt im Verlauf das Basistypenobjekt. </summary>
	Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
		' The main table receives this document as its owner.
		Return New S039View.S039Table(Me)
	End Function

#Region "Validations"

	''' <summary>
	''' NotOverridable and empty, so no checks run for this document and derived types cannot add
	''' any here.
	''' </summary>
	Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
	End Sub
#End Region


#Region "Konstruktoren"


#End Region


	Public Class MissingRefIDHandler

	End Class

End Class
End Namespace
