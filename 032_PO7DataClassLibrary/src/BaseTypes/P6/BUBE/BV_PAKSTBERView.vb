' Defines a model view for the BV_PAKSTBER table and hands all of its construction to
' ObroFen.Data.Specialized.ModelView, always under the same view name "BUBE_BV_PAKSTBER". Its
' state is fifty protected column fields of type ModelColumn(Of String, String), grouped in fives
' per value with the suffixes VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. A view
' is built either from a BV_PAKSTBERTable or from a parent row or row view plus a ModelRelation.
' In the second case the base receives the parent and the relation instead of a table. The parent
' can be a BUBE row, a BUBE row view, or a BV_PAKSTBER row or row view for the reflexive relation.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.BUBE
    ' Tabellendefinition: P6::BUBE::BV_PAKSTBER
    Partial Public Class BV_PAKSTBERView
        Inherits ObroFen.Data.Specialized.ModelView
        ' Spaltendefinitionen View
        Protected _PAKTOSOLLBER_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Each group of five fields shares one value name, and the group opens with the plain
        ''' VALUE column. Both type arguments of every field are String, whatever the column holds.
        ''' </summary>
        Protected _PAKTOSOLLBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PAKTOSOLLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PAKTOSOLLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PAKTOSOLLBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The second group starts here, and every later group repeats the same five suffixes in
        ''' the same order as the first.
        ''' </summary>
        Protected _PAKTOHABENBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _PAKTOHABENBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PAKTOHABENBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PAKTOHABENBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PAKTOHABENBER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _PABUBRUTTOBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _PABUBRUTTOBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PABUBRUTTOBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PABUBRUTTOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PABUBRUTTOBER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _PAUSTSLBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _PAUSTSLBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PAUSTSLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PAUSTSLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PAUSTSLBER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _PAUSTBETRAGBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _PAUSTBETRAGBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PAUSTBETRAGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PAUSTBETRAGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PAUSTBETRAGBER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _PAUSTKENSHBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _PAUSTKENSHBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PAUSTKENSHBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PAUSTKENSHBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PAUSTKENSHBER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _PAUSTKTONRBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _PAUSTKTONRBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PAUSTKTONRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PAUSTKTONRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PAUSTKTONRBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The PAKST groups mirror the PAKTO groups above with the same SOLL and HABEN pair, again
        ''' with five suffixed columns each.
        ''' </summary>
        Protected _PAKSTSOLLBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _PAKSTSOLLBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PAKSTSOLLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PAKSTSOLLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PAKSTSOLLBER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _PAKSTHABENBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _PAKSTHABENBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PAKSTHABENBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PAKSTHABENBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PAKSTHABENBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This is the last group, which brings the class to ten groups and fifty column fields in
        ''' total.
        ''' </summary>
        Protected _PABUNETTOBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _PABUNETTOBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PABUNETTOBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PABUNETTOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PABUNETTOBER_VALUEDBColumn As ModelColumn(Of String, String)

#Region "Konstruktor"

        ''' <summary>
        ''' Konstruktor View
        ''' </summary>
        ''' <param name="mt">modellierte Tabelle</param>
        Public Sub New(ByVal mt As BV_PAKSTBERTable)
            ' The table overload passes the view name and the table itself. The name literal is
            ' repeated in all five constructors, so changing it in only one of them would register
            ' the same class under two names.
            MyBase.New("BUBE_BV_PAKSTBER", mt)
        End Sub

        ''' <summary>
        ''' Konstruktor View für kind-orientierte Verknüpfung zu 1:N Relation (Fremdschlüsselrelation)
        ''' </summary>
        ''' <param name="parentRow">modellierte Fremdschlüsselzeile (Elternzeilentyp)
        ''' vom Eltern-Tabellentyp in 1:N-Relation</param>
        ''' <param name="relation">modellierte Relation</param>
        Public Sub New(ByVal parentRow As BUBEView.BUBETable.BUBERow, ByVal relation As ModelRelation)
            ' Here the parent is given as a row of the BUBE table. The static type of parentRow
            ' decides at compile time which of the four relation overloads runs. For example, a
            ' variable typed BUBEView.BUBERowView selects the next constructor instead of this
            ' one.
            MyBase.New("BUBE_BV_PAKSTBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Konstruktor View für eltern-orientierte Verknüpfung zu 1:N Relation (Fremdschlüsselrelation)
        ''' </summary>
        ''' <param name="parentRow">modellierte Fremdschlüsselzeile (Elternzeilentyp)
        ''' vom Eltern-Tabellentyp in 1:N-Relation</param>
        ''' <param name="relation">modellierte Relation</param>
        Public Sub New(ByVal parentRow As BUBEView.BUBERowView, ByVal relation As ModelRelation)
            ' The parent is given as a BUBE row view here. parentRow and relation are forwarded
            ' unchanged to the base, and this class does no checking of its own.
            MyBase.New("BUBE_BV_PAKSTBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Konstruktor View für kind-orientierte Verknüpfung zu 1:N Relation (reflexive Fremdschlüsselrelation)
        ''' </summary>
        ''' <param name="parentRow">modellierte Fremdschlüsselzeile (Elternzeilentyp)
        ''' vom Eltern-Tabellentyp in reflexiver 1:N-Relation</param>
        ''' <param name="relation">modellierte Relation</param>
        Public Sub New(ByVal parentRow As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow, ByVal relation As ModelRelation)
            ' This is the reflexive case, where the parent is itself a BV_PAKSTBER row, so the
            ' relation links the table to itself. It uses the same view name as the non-reflexive
            ' overloads.
            MyBase.New("BUBE_BV_PAKSTBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Konstruktor View für eltern-orientierte Verknüpfung zu 1:N Relation (reflexive Fremdschlüsselrelation)
        ''' </summary>
        ''' <param name="parentRow">modellierte Fremdschlüsselzeile (Elternzeilentyp)
        ''' vom Eltern-Tabellentyp in reflexiver 1:N-Relation</param>
        ''' <param name="relation">modellierte Relation</param>
        Public Sub New(ByVal parentRow As BV_PAKSTBERView.BV_PAKSTBERRowView, ByVal relation As ModelRelation)
            ' This is the reflexive counterpart that takes the parent as a BV_PAKSTBERRowView
            ' instead of a table row. As in the other constructors, only the base constructor runs
            ' and no field of this class is set.
            MyBase.New("BUBE_BV_PAKSTBER", parentRow, relation)
        End Sub

#End Region

    End Class

End Namespace
