#Region "Using directives"
Option Explicit On
Option Strict On

Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Server
#End Region

Namespace BaseTypes.P6.VZDF
<ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.VZDF")>
Public Class VZDFDocument
	Inherits ModelDocument
#Region " Class static constructor "

	Shared Sub New()
	End Sub

	Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions() ' Mini-trick to call ColumnInfoCollectionDefinition.LoadDefinitions().
#End Region

#Region " Instance Constructors "
	Public Sub New()
		MyBase.New()
	End Sub


#End Region

#Region "Container creation"
	Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
		Return New VZDFView.VZDFTable(Me)
	End Function
#End Region

#Region "Validation"
	Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)

	End Sub
#End Region

#Region "Calculated columns"


#End Region

#Region "Related typed view accessors"

#End Region

#Region "Related table with PerfCopy dependency"

#End Region

#Region "Columns references"

#End Region

#Region " EVALTYPE "


#End Region

#Region " Obsolete ALPHA "


#End Region

#Region " Which kind of missing reference ? "
	Public Class MissingRefIDHandler

	End Class

#End Region
End Class
End Namespace
