' Declares the columns and construction of the USERDATAENIDBER content table nested in K046View.
' Each row is keyed by PKEY, linked by REFPKEY and ordered by IDX, and carries two groups of
' strings, ID and VALUE, each with FIC, QMODE, INFOCONDPARAM and DB variants. Both constructors
' name the table and call AddColumns before InitClass, and Clone goes through the protected
' parameterless one.
Imports ObroFen
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.K046
Partial Public Class K046View
    Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey. IDX is the only Integer column and is built
            ''' with 0, while every string column is built with Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As K046Table)
                MyBase.New("USERDATAENIDBER", parentTable)
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Builds the copy through the parentless constructor and returns what InitClone
            ''' produces from it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable())
            End Function
        End Class

End Class
End Namespace
