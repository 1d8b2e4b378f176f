Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.TODO

  Partial Public Class TODOView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' All column fields are Protected, so subclasses can reach them. Here each one pairs the same
    ''' type twice, as in String/String or DateTime/DateTime.
    ''' </summary>
    Protected _TODO_AKTSTATBEMColumn As ModelColumn(Of String, String)
    Protected _TODO_AKTSTATUSDATColumn As ModelColumn(Of DateTime, DateTime)
    Protected _TODO_AUFTRADRSIDColumn As ModelColumn(Of String, String)
    Protected _TODO_AUFTRDATColumn As ModelColumn(Of DateTime, DateTime)
    Protected _TODO_AUFTREMPFANGColumn As ModelColumn(Of String, String)
    Protected _TODO_AUFWANDBEMColumn As ModelColumn(Of String, String)
    Protected _TODO_AUFWANDDATColumn As ModelColumn(Of DateTime, DateTime)
    ''' <summary>
    ''' AUFWANDDAUER is the only Decimal column in the class. Every other field pairs String with
    ''' String or DateTime with DateTime.
    ''' </summary>
    Protected _TODO_AUFWANDDAUERColumn As ModelColumn(Of Decimal, Decimal)
    Protected _TODO_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _TODO_FAELLIGKEITColumn As ModelColumn(Of DateTime, DateTime)
    Protected _TODO_GEPLBISColumn As ModelColumn(Of DateTime, DateTime)
    Protected _TODO_GEPLVONColumn As ModelColumn(Of DateTime, DateTime)
    Protected _TODO_INHALTColumn As ModelColumn(Of String, String)
    Protected _TODO_PKEYColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' From here on, each group repeats the suffixes DB, FIC, INFOCONDPARAM and QMODE. KATEG has
    ''' five numbered extras, AKTSTATUSUSER and AUFWANDUSER have three, and the rest have none.
    ''' </summary>
    Protected _AKTSTATUS_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Every VALUE column from here down is String/String, so none of these groups holds a date or
    ''' a number. The groups run alphabetically: AKTSTATUS, AKTSTATUSUSER, AUFWANDUSER, FEGRUBER,
    ''' KATEG, PRIORITAET. Inside a group, the plain VALUE column comes first, then the numbered
    ''' ones, then DB, FIC, INFOCONDPARAM and QMODE in that order.
    ''' </summary>
    Protected _AKTSTATUS_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _AKTSTATUS_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AKTSTATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AKTSTATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _AKTSTATUSUSER_VALUEColumn As ModelColumn(Of String, String)
    Protected _AKTSTATUSUSER_VALUE1Column As ModelColumn(Of String, String)
    Protected _AKTSTATUSUSER_VALUE2Column As ModelColumn(Of String, String)
    Protected _AKTSTATUSUSER_VALUE3Column As ModelColumn(Of String, String)
    Protected _AKTSTATUSUSER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _AKTSTATUSUSER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AKTSTATUSUSER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AKTSTATUSUSER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _AUFWANDUSER_VALUEColumn As ModelColumn(Of String, String)
    Protected _AUFWANDUSER_VALUE1Column As ModelColumn(Of String, String)
    Protected _AUFWANDUSER_VALUE2Column As ModelColumn(Of String, String)
    Protected _AUFWANDUSER_VALUE3Column As ModelColumn(Of String, String)
    Protected _AUFWANDUSER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _AUFWANDUSER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AUFWANDUSER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AUFWANDUSER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FEGRUBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _FEGRUBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _FEGRUBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FEGRUBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FEGRUBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _KATEG_VALUEColumn As ModelColumn(Of String, String)
    Protected _KATEG_VALUE1Column As ModelColumn(Of String, String)
    Protected _KATEG_VALUE2Column As ModelColumn(Of String, String)
    Protected _KATEG_VALUE3Column As ModelColumn(Of String, String)
    Protected _KATEG_VALUE4Column As ModelColumn(Of String, String)
    Protected _KATEG_VALUE5Column As ModelColumn(Of String, String)
    Protected _KATEG_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _KATEG_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _KATEG_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _KATEG_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _PRIORITAET_VALUEColumn As ModelColumn(Of String, String)
    Protected _PRIORITAET_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _PRIORITAET_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _PRIORITAET_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _PRIORITAET_VALUEQMODEColumn As ModelColumn(Of String, String)

    Public Sub New(document As TODODocument)
      Me.New(New TODOTable(document))
    End Sub

    Public Sub New(mt As TODOTable)
      MyBase.New("TODO", CType(mt, ObroFen.Data.ModelTable))
    End Sub

    ''' <summary>
    ''' The parent here is a row view. The relation goes straight through to the base constructor
    ''' with no check in this class, so whatever is passed, Nothing included, reaches ModelView as
    ''' given.
    ''' </summary>
    Public Sub New(parentRow As TODORowView, relation As ModelRelation)
      ' Both row overloads cast their row to ModelRowBase and call the same base constructor. A
      ' row view and a table row therefore give the same kind of child view over the relation.
      MyBase.New("TODO", CType(parentRow, ModelRowBase), relation)
    End Sub

    Public Sub New(parentRow As TODOTable.TODORow, relation As ModelRelation)
      MyBase.New("TODO", CType(parentRow, ModelRowBase), relation)
    End Sub

  End Class

End Namespace
