' Spreadsheet load formats; values are set explicitly and are not consecutive.
Namespace Cells
	Public Enum LoadFormat
		Auto = 0
		CSV = 1
		Xls = 5
		Xlsb = 16
		Xlsx = 6
	End Enum
End Namespace
