' Filter-row list contract: toggle, show or hide its panel, request filter rows as a DataTable,
' and expose FIList.
Option Explicit On
Option Strict On

Public Interface IQeryFIList


#Region "Implementation"

	Sub ToggleFilterRowList(ByVal show As Boolean)

	Function RequestFilterRows() As System.Data.DataTable

	Sub ShowFIListPanel()

	Sub HideFIListPanel()

#End Region 'Implementation

#Region "Properties"

	Property FIList() As Global.System.Data.DataTable

#End Region 'Properties

End Interface
