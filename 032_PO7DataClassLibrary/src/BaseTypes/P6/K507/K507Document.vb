' Declares the model document registered as P6.K507, whose main row container is a K507Table bound
' to the document; column definitions are loaded once through a shared field initializer.
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.P6.K507
	
	<ObroFen.ComponentModel.Server.ModelDocument("P6.K507")> _
	Public Class K507Document 
		Inherits ModelDocument
		
		'Enthält statische Konstruktoren, die für das Validierungs-Framework erforderlich sind
		'!!! ACHTUNG Ausnahmsweise keine GetDefinitions-Funktion, sondern ausschließlich per Konstruktor initialisiert
		Private Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()
		
		Public Sub New()
			MyBase.New()
		End Sub
		
		Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
			Return New K507View.K507Table(Me)
		End Function
		
		''' <summary>
		''' Overridden with an empty body and sealed, so validating this document does nothing and
		''' subclasses cannot change that.
		''' </summary>
		Protected NotOverridable Overrides Overloads Sub Validate(vc As ValidationContext)
		End Sub
		
		Public Class MissingRefIDHandler
		End Class
		
	End Class
	
End Namespace
