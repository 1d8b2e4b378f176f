' Defines the VGAR root view, its table and its row types, plus lookup lists for the row view. A
' VGARDocument builds a VGARView over a new VGARTable. The table's CreateChildTables then attaches
' seven special tables, twenty-one group tables and two user-data tables. Rows come from the
' table's NewRow, and the view wraps them in VGARRowView objects. Each VGARRowView lazily builds
' two key and label lists. It also exposes a helper property that stores only the last character
' of its input in AUSLFAKT_VALUEDB.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Namespace P6.VGAR
    Public Class VGARView
        Inherits BaseTypes.P6.VGAR.VGARView

#Region "Konstruktoren"

        ''' <summary>
        ''' A new VGARTable is made for every call, so two views created from one document do not
        ''' share a table.
        ''' </summary>
        Public Sub New(ByVal document As VGARDocument)
            Me.New(New VGARTable(document))
        End Sub


        Public Sub New(ByVal mt As VGARTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Overloads for a view scoped under another VGAR row, given as a row view or as a raw
        ''' table row.
        ''' </summary>
        Public Sub New(parentRow As VGARView.VGARRowView, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As VGARView.VGARTable.VGARRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region "Create RowView"

        ''' <summary>
        ''' Always True, so the view takes part in GUI binding.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner VGARRow in a row view bound to this view. Any other row type makes CType
        ''' throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New VGARView.VGARRowView(Me, CType(innerRow, VGARView.VGARTable.VGARRow))
        End Function

        ''' <summary>
        ''' Names the wrapper class made by NewRow, not the table's row class.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(VGARView.VGARRowView)
            End Get
        End Property

#End Region ' Create RowView

#Region "VGARTable"

        Public Class VGARTable
            Inherits BaseTypes.P6.VGAR.VGARView.VGARTable

#Region "Konstruktoren"

            Protected Sub New()
                ' Für Klonen und Serialisation nötig
            End Sub

            ''' <summary>
            ''' Root table, whose parent is the document passed in.
            ''' </summary>
            Public Sub New(ByVal document As VGARDocument)
                MyBase.New(document)
            End Sub

#End Region

#Region "Clone"

            Public Overrides Function Clone() As Data.ModelTable
                ' Builds an empty table with the protected constructor and returns what the base
                ' InitClone makes of it.
                Return MyBase.InitClone(New VGARView.VGARTable)
            End Function

#End Region ' Clone

#Region "Create Child Tables"

            ''' <summary>
            ''' Every table constructed here takes this table as its parent. The special tables come
            ''' from their own view classes, while the group and user-data tables come straight from
            ''' BaseTypes.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' Special
                Dim fsspeziberTable As New FSSPEZIBERView.FSSPEZIBERTable(Me)
                Dim sachstaberTable As New SACHSTABERView.SACHSTABERTable(Me)
                Dim sstidberTable As New SSTIDBERView.SSTIDBERTable(Me)
                Dim vgenusberTable As New VGENUSBERView.VGENUSBERTable(Me)
                Dim vidberTable As New VIDBERView.VIDBERTable(Me)
                Dim vstberTable As New VSTBERView.VSTBERTable(Me)
                Dim vtxtberTable As New VTXTBERView.VTXTBERTable(Me)

                ' Gruppen erzeugen
                Dim aktstblattTable As New BaseTypes.P6.VGAR.VGARView.AKTSTBLATTTable(Me)
                Dim aktygruTable As New BaseTypes.P6.VGAR.VGARView.AKTYGRUTable(Me)
                Dim anschlprgTable As New BaseTypes.P6.VGAR.VGARView.ANSCHLPRGTable(Me)
                Dim anschluaktTable As New BaseTypes.P6.VGAR.VGARView.ANSCHLUAKTTable(Me)
                Dim auslfaktTable As New BaseTypes.P6.VGAR.VGARView.AUSLFAKTTable(Me)
                Dim auswgrTable As New BaseTypes.P6.VGAR.VGARView.AUSWGRTable(Me)
                Dim betermTable As New BaseTypes.P6.VGAR.VGARView.BETERMTable(Me)
                Dim datevkoststTable As New BaseTypes.P6.VGAR.VGARView.DATEVKOSTSTTable(Me)
                Dim dennevgartTable As New BaseTypes.P6.VGAR.VGARView.DENNEVGARTTable(Me)
                Dim fobrTable As New BaseTypes.P6.VGAR.VGARView.FOBRTable(Me)
                Dim grafikpralgoTable As New BaseTypes.P6.VGAR.VGARView.GRAFIKPRALGOTable(Me)
                Dim landslTable As New BaseTypes.P6.VGAR.VGARView.LANDSLTable(Me)
                Dim paerzgruTable As New BaseTypes.P6.VGAR.VGARView.PAERZGRUTable(Me)
                Dim pavisblattTable As New BaseTypes.P6.VGAR.VGARView.PAVISBLATTTable(Me)
                Dim pavisvgartTable As New BaseTypes.P6.VGAR.VGARView.PAVISVGARTTable(Me)
                Dim pruefalgoTable As New BaseTypes.P6.VGAR.VGARView.PRÜFALGOTable(Me)
                Dim rezigruTable As New BaseTypes.P6.VGAR.VGARView.REZIGRUTable(Me)
                Dim staaswgruTable As New BaseTypes.P6.VGAR.VGARView.STAASWGRUTable(Me)
                Dim taxermTable As New BaseTypes.P6.VGAR.VGARView.TAXERMTable(Me)
                Dim uaktgruTable As New BaseTypes.P6.VGAR.VGARView.UAKTGRUTable(Me)
                Dim uebergklaTable As New BaseTypes.P6.VGAR.VGARView.ÜBERGKLATable(Me)


                ' Basistabellen für spezielle Eigenschaften erzeugen
                Dim userDatAenIdBerTable As New BaseTypes.P6.VGAR.VGARView.USERDATAENIDBERTable(Me)
                Dim userDatZuIdBerTable As New BaseTypes.P6.VGAR.VGARView.USERDATZUIDBERTable(Me)

            End Sub

#End Region ' Create Child Tables


#Region "Create RowView"

            Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView
                ' Both arguments are ignored, so the result is always a view over the whole table.
                Return New VGARView(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is created for this table and put through the base InitRow.
                Return MyBase.InitRow(New VGARView.VGARTable.VGARRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Must match the class instantiated in NewRow.
                    Return GetType(VGARView.VGARTable.VGARRow)
                End Get
            End Property

#End Region ' Create RowView

#Region "VGARRow"

            Public Class VGARRow
                Inherits BaseTypes.P6.VGAR.VGARView.VGARTable.VGARRow

                Public Sub New(ByVal table As VGARView.VGARTable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region

        End Class

#End Region ' VGARTable

#Region "VGARRowView"

        ''' <summary>
        ''' A view on a row of the table DT_VGAR
        ''' </summary>
        ''' <remarks></remarks>
        Public Class VGARRowView
            Inherits BaseTypes.P6.VGAR.VGARView.VGARRowView

            ''' <summary>
            ''' Stays Nothing until the matching property is first read, then holds that row view's
            ''' own list.
            ''' </summary>
            Private _vgar_Dennemeyer As ObjectModel.ObservableCollection(Of PKeyBezItem)


            Private _vgar_Pavis As ObjectModel.ObservableCollection(Of PKeyBezItem)


            ''' <summary>
            ''' Creating the row view builds no lookup lists; both are created on first read.
            ''' </summary>
            Public Sub New(ByVal container As VGARView, ByVal innerRow As VGARView.VGARTable.VGARRow)
                MyBase.New(container, innerRow)
            End Sub

            ''' <summary>
            ''' On first read, builds an 18-entry list led by an entry with empty key and label.
            ''' Later reads return the same collection, so changes made by callers persist for this
            ''' row view.
            ''' </summary>
            Public ReadOnly Property VGAR_Dennemeyer As System.Collections.ObjectModel.ObservableCollection(Of PKeyBezItem)
                Get

                    If _vgar_Dennemeyer Is Nothing Then

                        _vgar_Dennemeyer = New ObjectModel.ObservableCollection(Of PKeyBezItem)

                        ' The blank entry comes first, ahead of the seventeen coded entries.
                        _vgar_Dennemeyer.Add(New PKeyBezItem("", ""))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("D", "Geschmacksmuster"))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("DA", "Ästet.Geschmacksm.(ZA)"))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("DD", "Zusatz Geschmacksm."))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("DF", "Funkt.Geschmacksm.(ZA)"))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("DI", "Ind. Geschmacksm.(BR)"))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("DM", "GS Sammelmuster"))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("M", "Gebrauchsmuster"))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("P", "Patent"))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("PA", "Zusatzpatent"))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("PB", "Patent ? (PK)"))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("PC", "Erfinderzertifikat"))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("PD", "Ausscheidungspatent"))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("PE", "Wirtschaftspatent"))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("PI", "Einführungspatent"))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("PP", "Pipeline-Patent"))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("PS", "Ergänzendes Schutzzertifikat"))
                        _vgar_Dennemeyer.Add(New PKeyBezItem("PT", "Kurzzeitpatent"))
                    End If
                    Return _vgar_Dennemeyer
                End Get
            End Property


            ''' <summary>
            ''' Built the same way on first read, with 11 entries: a blank one and ten codes. Each
            ''' row view builds and keeps its own copy.
            ''' </summary>
            Public ReadOnly Property VGAR_Pavis As System.Collections.ObjectModel.ObservableCollection(Of PKeyBezItem)
                Get

                    If _vgar_Pavis Is Nothing Then

                        _vgar_Pavis = New ObjectModel.ObservableCollection(Of PKeyBezItem)

                        _vgar_Pavis.Add(New PKeyBezItem("", ""))
                        _vgar_Pavis.Add(New PKeyBezItem("PA", "Patent"))
                        _vgar_Pavis.Add(New PKeyBezItem("GM", "Gebrauchsmuster"))
                        _vgar_Pavis.Add(New PKeyBezItem("DS", "Design (Geschmacksm.)"))
                        _vgar_Pavis.Add(New PKeyBezItem("MA", "Marke"))
                        _vgar_Pavis.Add(New PKeyBezItem("KO", "Kollektivmarke"))
                        _vgar_Pavis.Add(New PKeyBezItem("ZE", "Zertifikat"))
                        _vgar_Pavis.Add(New PKeyBezItem("AW", "Abwehrmarke"))
                        _vgar_Pavis.Add(New PKeyBezItem("GR", "Garantiemarke"))
                        _vgar_Pavis.Add(New PKeyBezItem("HN", "Handelsname"))
                        _vgar_Pavis.Add(New PKeyBezItem("EA", "Eurasisches Patent"))

                    End If
                    Return _vgar_Pavis
                End Get
            End Property

            ''' <summary>
            ''' liest die Nummerierung des Datenbankwertes zurück
            ''' </summary>
            Public Property VGAR_AUSLFAKT_VALUEDB_HELP() As String
                Get
                    ' Returns the stored value unchanged, so a read gives back only the single
                    ' character the setter kept.
                    Return AUSLFAKT_VALUEDB
                End Get
                Set(value As String)
                    ' Nothing or an empty string is ignored and the stored value stays as it was.
                    ' Any other value keeps only its last character, so "Faktor 2" stores "2" and
                    ' "7" stores "7".
                    If Not String.IsNullOrEmpty(value) Then
                        AUSLFAKT_VALUEDB = value.Substring(value.Length - 1, 1)
                    End If
                End Set
            End Property

            ''' <summary>
            ''' interner Eintrag für Pkey und Bezeichnung
            ''' </summary>
            Public Class PKeyBezItem

                ''' <summary>
                ''' Both fields are set only by the constructor, so an item cannot change after
                ''' creation. Passing Nothing replaces the empty-string defaults.
                ''' </summary>
                Private _pkey As String = String.Empty
                Private _bezeichnung As String = String.Empty

                Public Sub New(pkey As String, bezeichnung As String)
                    _pkey = pkey
                    _bezeichnung = bezeichnung
                End Sub

                ''' <summary>
                ''' Key part of the pair. The lists use an empty key for their blank entry.
                ''' </summary>
                Public ReadOnly Property PKEY As String
                    Get
                        Return _pkey
                    End Get
                End Property

                ''' <summary>
                ''' Display text paired with PKEY.
                ''' </summary>
                Public ReadOnly Property BEZEICHNUNG As String
                    Get
                        Return _bezeichnung
                    End Get
                End Property

            End Class


        End Class

#End Region '  RowView

    End Class
End Namespace
