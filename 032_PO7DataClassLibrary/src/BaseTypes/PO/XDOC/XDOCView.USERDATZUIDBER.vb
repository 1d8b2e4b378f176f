Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.XDOC
	Partial Public Class XDOCView
		Inherits ObroFen.Data.Specialized.ModelView

		' The constructors and Clone of USERDATZUIDBERTable (XDOCView.USERDATZUIDBERToSTATETables.vb holds its columns, rows
		' and accessors), made as those of USERDATAENIDBERTable beside it.
		Partial Public Class USERDATZUIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Protected Sub New()
				MyBase.New("USERDATZUIDBER")

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				IDColumn = New ModelColumn(Of String)("ID", Nothing)
				IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()
			End Sub

			Public Sub New(parentTable As XDOCTable)
				MyBase.New("USERDATZUIDBER", parentTable)

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				IDColumn = New ModelColumn(Of String)("ID", Nothing)
				IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATZUIDBERTable())
			End Function

		End Class
	End Class
End Namespace
