' Defines the top-level address view. ADRSTable reads from an ADRSDocument, creates its many child
' tables and answers every CreateView call with a root ADRSView. The ADRSST01 to ADRSST03 views
' elsewhere take this table or its rows as their parent. Each row is presented through
' ADRSRowView, which adds state for the user interface: BAnrede and BAbrede lists filtered by the
' row's SPRSL value, a fixed list of address type pairs, and the IsBuLandVisible flag.
' OnPropertyChanged refreshes that state when the SPRSL_VALUEDB or LANDSL_VALUE2 column changes.
' Two computed columns derive text from SATZTYP_VALUEDB and ADRS_PKEY.
Imports ObroFen.Data
Imports ObroFen.Data.ComponentModel
Imports Lib04.Extensions

Namespace P6.ADRS

    Public Class ADRSView
        Inherits BaseTypes.P6.ADRS.ADRSView

#Region "Constructors"

        ''' <summary>
        ''' Creates a new view over all records in the passed Client.
        ''' </summary>
        ''' <param name="document">Document to use as a data source.</param>
        Public Sub New(ByVal document As ADRSDocument)
            ' Wraps the document in a fresh ADRSTable and then delegates to the table overload, so
            ' each call builds its own table.
            Me.New(New ADRSTable(document))
        End Sub

        Public Sub New(ByVal mt As ADRSTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Opens the address view under a parent row, given as a row view or a raw row, with the
        ''' relation that links them.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region "Properties"

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Wraps each raw row in an ADRSRowView; the cast throws InvalidCastException for a row of
        ''' another type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New ADRSRowView(Me, DirectCast(innerRow, ADRSTable.ADRSRow))
        End Function

        ''' <summary>
        ''' The row view type, as opposed to the ADRSRow type that the table reports.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSRowView)
            End Get
        End Property

#End Region

#Region "Handlers"

        Private Sub LoadedHandler(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Loaded
        End Sub

#End Region

#Region "ADRSTable"

        Public Class ADRSTable
            Inherits BaseTypes.P6.ADRS.ADRSView.ADRSTable

#Region "Constructors"

            ''' <summary>
            ''' Protected so that only Clone and derived types create a table without a document.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As ADRSDocument)
                MyBase.New(document)
            End Sub

#End Region

#Region "Methods"

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New ADRSTable())
            End Function

            ''' <summary>
            ''' Creates every child table with this table as parent. The ADRSST01 to ADRSST04 tables
            ''' and the tables up to VIELZWMULTIIDBER come from view classes in this namespace.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim ADR_ADRSST01 = New ADRSST01View.ADRSST01Table(Me)
                Dim ADR_ADRSST02 = New ADRSST02View.ADRSST02Table(Me)
                Dim ADR_ADRSST03 = New ADRSST03View.ADRSST03Table(Me)
                Dim ADRS_ADRSST04 = New ADRSST04View.ADRSST04Table(Me)
                Dim BV_ANSPGRLFDNRBER = New BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable(Me)
                Dim BV_CMERKIDBER = New BV_CMERKIDBERView.BV_CMERKIDBERTable(Me)
                Dim BV_DTABANKBER = New BV_DTABANKBERView.BV_DTABANKBERTable(Me)
                Dim BV_KALANDBER = New BV_KALANDBERView.BV_KALANDBERTable(Me)
                Dim BV_P22ADRSBER = New BV_P22ADRSBERView.BV_P22ADRSBERTable(Me)
                Dim BV_P23UIDBER = New BV_P23UIDBERView.BV_P23UIDBERTable(Me)
                Dim BV_POSTARTIDBER = New BV_POSTARTIDBERView.BV_POSTARTIDBERTable(Me)
                Dim BV_VGARTGR05BER = New BV_VGARTGR05BERView.BV_VGARTGR05BERTable(Me)
                Dim BV_VIELZWMULTIELBER = New BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable(Me)
                Dim BV_VOLLMIDBER = New BV_VOLLMIDBERView.BV_VOLLMIDBERTable(Me)
                Dim AKTIONBER = New AKTIONBERView.AKTIONBERTable(Me)
                Dim ANMNRIDBER = New ANMNRIDBERView.ANMNRIDBERTable(Me)
                Dim ANZGRBER = New ANZGRBERView.ANZGRBERTable(Me)
                Dim ARTKENNZANZIDBER = New ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable(Me)
                Dim ARTKENNZANZUAKTEIDBER = New ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable(Me)
                Dim BETRGRBER = New BETRGRBERView.BETRGRBERTable(Me)
                Dim BMERKIDBER = New BMERKIDBERView.BMERKIDBERTable(Me)
                Dim FEGRU = New FEGRUView.FEGRUTable(Me)
                Dim GRUPPEIDBER = New GRUPPEIDBERView.GRUPPEIDBERTable(Me)
                Dim HOCDBEZVGRBER = New HOCDBEZVGRBERView.HOCDBEZVGRBERTable(Me)
                Dim HOCDGR2BER = New HOCDGR2BERView.HOCDGR2BERTable(Me)
                Dim HOCDGR3BER = New HOCDGR3BERView.HOCDGR3BERTable(Me)
                Dim HOCDGR4BER = New HOCDGR4BERView.HOCDGR4BERTable(Me)
                Dim HOCDGR5BER = New HOCDGR5BERView.HOCDGR5BERTable(Me)
                Dim HOCDGRBER = New HOCDGRBERView.HOCDGRBERTable(Me)
                Dim KRESEKTIONBER = New KRESEKTIONBERView.KRESEKTIONBERTable(Me)
                Dim MANDATBER = New MANDATBERView.MANDATBERTable(Me)
                Dim MANSTBER = New MANSTBERView.MANSTBERTable(Me)
                Dim SEKTIONBER = New SEKTIONBERView.SEKTIONBERTable(Me)
                Dim UIDBEABER = New UIDBEABERView.UIDBEABERTable(Me)
                Dim VARFLDIDBER = New VARFLDIDBERView.VARFLDIDBERTable(Me)
                Dim VERBANDBER = New VERBANDBERView.VERBANDBERTable(Me)
                Dim VIELZWIDBER = New VIELZWIDBERView.VIELZWIDBERTable(Me)
                Dim VIELZWMULTIIDBER = New VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable(Me)
                ' From here on, the tables are built straight from the BaseTypes classes rather
                ' than through a view class in this namespace.
                Dim ANSVOR = New BaseTypes.P6.ADRS.ADRSView.ANSVORTable(Me)
                Dim BABREDE = New BaseTypes.P6.ADRS.ADRSView.BABREDETable(Me)
                Dim BANREDE = New BaseTypes.P6.ADRS.ADRSView.BANREDETable(Me)
                Dim BULA = New BaseTypes.P6.ADRS.ADRSView.BULATable(Me)
                Dim DEBITORGR = New BaseTypes.P6.ADRS.ADRSView.DEBITORGRTable(Me)
                Dim GESCHLECHT = New BaseTypes.P6.ADRS.ADRSView.GESCHLECHTTable(Me)
                Dim KREWBERGRUNDNB = New BaseTypes.P6.ADRS.ADRSView.KREWBERGRUNDNBTable(Me)
                Dim LANDSL = New BaseTypes.P6.ADRS.ADRSView.LANDSLTable(Me)
                Dim NUMERUS = New BaseTypes.P6.ADRS.ADRSView.NUMERUSTable(Me)
                Dim PERSART = New BaseTypes.P6.ADRS.ADRSView.PERSARTTable(Me)
                Dim SATZTYP = New BaseTypes.P6.ADRS.ADRSView.SATZTYPTable(Me)
                Dim SPRSL = New BaseTypes.P6.ADRS.ADRSView.SPRSLTable(Me)
                Dim STATUS = New BaseTypes.P6.ADRS.ADRSView.STATUSTable(Me)
                Dim USERDATAENIDBER = New BaseTypes.P6.ADRS.ADRSView.USERDATAENIDBERTable(Me)
                Dim USERDATZUIDBER = New BaseTypes.P6.ADRS.ADRSView.USERDATZUIDBERTable(Me)
                Dim VARIANTE = New BaseTypes.P6.ADRS.ADRSView.VARIANTETable(Me)
            End Sub

            ''' <summary>
            ''' Ignores both arguments and always returns a root view over this table, unlike the
            ''' ADRSST child tables, which open views under a parent row.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Return New ADRSView(Me)
            End Function

            ''' <summary>
            ''' Creates an ADRSRow owned by this table and lets InitRow prepare it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ADRSRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ADRSRow)
                End Get
            End Property

#End Region

#Region "ADRSRow"

            Public Class ADRSRow
                Inherits BaseTypes.P6.ADRS.ADRSView.ADRSTable.ADRSRow

#Region "Constructors"

                Public Sub New(ByVal table As ADRSTable)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class

#End Region

#Region "ADRSRowView"

        Public Class ADRSRowView
            Inherits BaseTypes.P6.ADRS.ADRSView.ADRSRowView

            ''' <summary>
            ''' Holds the BAnrede value-list rows for the current SPRSL value. The same instance is
            ''' cleared and refilled in OnPropertyChanged and never replaced, so anything bound to
            ''' BAnredeRows sees the changes through the collection's notifications.
            ''' </summary>
            Private _BAnredeRows As New ObjectModel.ObservableCollection(Of ModelRowBase)
            ''' <summary>
            ''' Holds the BAbrede rows for the same SPRSL filter, refilled in the same way as
            ''' BAnredeRows.
            ''' </summary>
            Private _BAbredeRows As New ObjectModel.ObservableCollection(Of ModelRowBase)
            ''' <summary>
            ''' Seeded once per row view with a copy of the ListAdrsTyp pairs; VB runs this
            ''' initializer after the base constructor returns.
            ''' </summary>
            Private _AdrsTypRows As New ObjectModel.ObservableCollection(Of KeyValuePair(Of String, String))(ListAdrsTyp())
            ''' <summary>
            ''' Result of the last check in OnPropertyChanged; stays False until LANDSL_VALUE2
            ''' changes on this row view.
            ''' </summary>
            Private _IsBuLandVisible As Boolean

#Region "Constructors"

            Public Sub New(ByVal container As ADRSView, ByVal innerRow As ADRSTable.ADRSRow)
                MyBase.New(container, innerRow)
            End Sub

#End Region

#Region "Properties"

            Public ReadOnly Property BAnredeRows As ObjectModel.ObservableCollection(Of ModelRowBase)
                Get
                    Return _BAnredeRows
                End Get
            End Property

            Public ReadOnly Property BAbredeRows As ObjectModel.ObservableCollection(Of ModelRowBase)
                Get
                    Return _BAbredeRows
                End Get
            End Property

            Public ReadOnly Property AdrsTypRows As ObjectModel.ObservableCollection(Of KeyValuePair(Of String, String))
                Get
                    Return _AdrsTypRows
                End Get
            End Property

            Public ReadOnly Property IsBuLandVisible As Boolean
                Get
                    Return _IsBuLandVisible
                End Get
            End Property

#End Region

#Region "Methods"

            Protected Overrides Sub OnPropertyChanged(ByVal e As PropertyChangedEventArgs)
                MyBase.OnPropertyChanged(e)
                ' Columns are matched by reference against the view's column objects; the cast of
                ' View throws if the container is not an ADRSView.
                If e.Column Is DirectCast(View, ADRSView)._SPRSL_VALUEDBColumn Then
                    ' Refills both lists with the value-list rows whose PKEY text begins with the
                    ' new SPRSL value. If that value or a value list is Nothing, the matching list
                    ' stays empty after Clear. Example: SPRSL_VALUEDB "D" keeps rows with PKEY
                    ' "D1" or "DE" and drops "E1".
                    Dim bl = SPRSL_VALUEDB
                    BAnredeRows.Clear()
                    If bl IsNot Nothing AndAlso ValueList("BANREDE_VALUEDB") IsNot Nothing Then BAnredeRows.AddRange(ValueList("BANREDE_VALUEDB").Where(Function(r) r("PKEY").ToString.StartsWith(bl)))
                    BAbredeRows.Clear()
                    If bl IsNot Nothing AndAlso ValueList("BABREDE_VALUEDB") IsNot Nothing Then BAbredeRows.AddRange(ValueList("BABREDE_VALUEDB").Where(Function(r) r("PKEY").ToString.StartsWith(bl)))

                ElseIf e.Column Is DirectCast(View, ADRSView)._LANDSL_VALUE2Column Then
                    ' The flag is recomputed only on a LANDSL_VALUE2 change; a change to
                    ' SATZTYP_VALUEDB alone leaves it as it was.
                    Dim old = _IsBuLandVisible
                    ' True only when SATZTYP_VALUEDB is a non-empty substring of "HV" and
                    ' LANDSL_VALUE2 converts to a positive integer. Example: SATZTYP "H" with
                    ' LANDSL 3 gives True, while "A", or a LANDSL of 0, gives False. CInt throws
                    ' if LANDSL_VALUE2 cannot be converted.
                    _IsBuLandVisible = Not String.IsNullOrEmpty(SATZTYP_VALUEDB) AndAlso "HV".Contains(SATZTYP_VALUEDB) AndAlso CInt(LANDSL_VALUE2) > 0
                    ' Raised with the old and new values on every LANDSL_VALUE2 change, even when
                    ' the flag did not flip.
                    OnPropertyChanged("IsBuLandVisible", old, _IsBuLandVisible)
                End If
            End Sub

            ''' <summary>
            ''' Returns fixed code and label pairs for H, A and V. A new list is built on each call,
            ''' and the collection constructor copies its items.
            ''' </summary>
            Private Function ListAdrsTyp() As List(Of KeyValuePair(Of String, String))
                Return New List(Of KeyValuePair(Of String, String))() From {
                    New KeyValuePair(Of String, String)("H", "Hauptadresse"),
                    New KeyValuePair(Of String, String)("A", "Ansprechpartner"),
                    New KeyValuePair(Of String, String)("V", "Variante")
                }
            End Function

#End Region

#Region "CustomColumns "

            Public ReadOnly Property HeaderHauptPkey As String
                Get
                    ' Example: SATZTYP_VALUEDB "H" gives "H", then three spaces, then the PERSONID
                    ' resource text.
                    Return SATZTYP_VALUEDB & "   " & My.Resources.Adrs.PERSONID
                End Get
            End Property

            Public ReadOnly Property HauptPkey As String
                Get
                    ' Keys of up to five characters are returned whole, and longer keys are cut to
                    ' their first six characters and trimmed. Example: "12345" stays "12345",
                    ' "123456789" becomes "123456", and "AB12  7" becomes "AB12".
                    If ADRS_PKEY.ToString.Length <= 5 Then Return ADRS_PKEY
                    Return ADRS_PKEY.Substring(0, 6).Trim
                End Get
            End Property

#End Region

        End Class

#End Region

    End Class

End Namespace
