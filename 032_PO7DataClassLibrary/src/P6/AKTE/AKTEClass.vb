' Concrete GUI-side subclasses of the AKTE and AKTEST01 view, table and row types, each adding
' behaviour on top of its BaseTypes counterpart. Each table builds its child tables and rows, and
' each view wraps table rows in row views. AKTERowView presents the single AKTE_PKEY column as
' separate key parts whose layout depends on the document's Context string. Its setters rebuild
' AKTE_PKEY while _PKeyChanging is set, so OnPropertyChanged does not raise the derived
' notifications a second time. A change of VGART_VALUE1 reloads the field-group captions and
' brushes from the document's MdK270Akte model and then raises FeGruHeaderLoaded.
Option Explicit On
Option Strict Off

Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.ComponentModel
Imports PO7DataClassLibrary.P6.AKTE
Imports PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Windows.Media


Namespace P6.AKTE
Public Class AKTEView
Inherits BaseTypes.P6.AKTE.AKTEView
	''' <summary>
	''' Builds a fresh AKTETable for the document and hands it to the table constructor below, so a
	''' view made this way always owns a new table.
	''' </summary>
	Public Sub New(ByVal document As AKTEDocument)
		Me.New(New AKTETable(document))
	End Sub

	Public Sub New(ByVal mt As AKTETable)
		MyBase.New(mt)
	End Sub

	Public Sub New(ByVal parentRow As AKTERowView, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As AKTETable.AKTERow, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub


	Public Overrides ReadOnly Property IsGUICompatible As Boolean
		Get
			Return True
		End Get
	End Property

	''' <summary>
	''' DirectCast fails with InvalidCastException for any inner row that is not an
	''' AKTETable.AKTERow, so rows reaching this view must come from the concrete table below.
	''' </summary>
	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		Return New AKTERowView(Me, DirectCast(innerRow, AKTETable.AKTERow))
	End Function

	''' <summary>
	''' Matches the type that NewRow creates, so anything reading RowType sees the row view class,
	''' not the table row class.
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
		Get
			Return GetType(AKTERowView)
		End Get
	End Property

	''' <summary>
	''' Basisklasse für AKTE im GUI konkretisiert
	''' </summary>
	Public Class AKTETable
	Inherits BaseTypes.P6.AKTE.AKTEView.AKTETable

		''' <summary>
		''' Parameterless constructor used only by Clone, which hands the empty instance to
		''' InitClone.
		''' </summary>
		Protected Sub New()
                MyBase.New
		End Sub

        Public Sub New(ByVal document As AKTEDocument)
            MyBase.New(document)
        End Sub

		Public Overrides Function Clone() As ModelTable
			Return Me.InitClone(New AKTETable)
		End Function

		''' <summary>
		''' Creates one child table per listed type, each constructed with this table as its parent.
		''' The later entries build BaseTypes tables directly rather than GUI subclasses.
		''' </summary>
		Protected Overrides Sub CreateChildTables()
			' Nicht referenzierte Tabellen die vom Benutzer benötigt werden

			Dim vAKTEST01 = New AKTEST01View.AKTEST01Table(Me)
			Dim vAKTEST02 = New AKTEST02View.AKTEST02Table(Me)
			Dim vAKTEST03 = New AKTEST03View.AKTEST03Table(Me)
			Dim vAKTEST04 = New AKTEST04View.AKTEST04Table(Me)
			Dim vAKTEST05 = New AKTEST05View.AKTEST05Table(Me)
			Dim vAKTEST06 = New AKTEST06View.AKTEST06Table(Me)
			Dim vAKTEST07 = New AKTEST07View.AKTEST07Table(Me)
			Dim vAKTEST08 = New AKTEST08View.AKTEST08Table(Me)
			Dim vAKTEST09 = New AKTEST09View.AKTEST09Table(Me)
			Dim vAKTEST10 = New AKTEST10View.AKTEST10Table(Me)
			Dim vAKTEST11 = New AKTEST11View.AKTEST11Table(Me)
			Dim vAKTEST12 = New AKTEST12View.AKTEST12Table(Me)
			Dim vAKTEST13 = New AKTEST13View.AKTEST13Table(Me)
			Dim vAKTEST14 = New AKTEST14View.AKTEST14Table(Me)
			Dim vAKTEST15 = New AKTEST15View.AKTEST15Table(Me)
			Dim vAKTEST16 = New AKTEST16View.AKTEST16Table(Me)
			Dim vAKTEST17 = New AKTEST17View.AKTEST17Table(Me)
			Dim vAKTEST18 = New AKTEST18View.AKTEST18Table(Me)
			Dim vAKTEST19 = New AKTEST19View.AKTEST19Table(Me)
			Dim vAKTEST20 = New AKTEST20View.AKTEST20Table(Me)
			Dim vAKTEST21 = New AKTEST21View.AKTEST21Table(Me)
			Dim vAKTEST22 = New AKTEST22View.AKTEST22Table(Me)
			Dim vAKTEST23 = New AKTEST23View.AKTEST23Table(Me)
			Dim vAKTEST24 = New AKTEST24View.AKTEST24Table(Me)
			Dim vAKTEST25 = New AKTEST25View.AKTEST25Table(Me)
			Dim vAKTEST26 = New AKTEST26View.AKTEST26Table(Me)
			Dim vBV_CMERKIDBER = New BV_CMERKIDBERView.BV_CMERKIDBERTable(Me)
			Dim vBV_KLASSMRBER = New BV_KLASSMRBERView.BV_KLASSMRBERTable(Me)
			Dim vBV_RT_BAHWHWIDBER = New BV_RT_BAHWHWIDBERView.BV_RT_BAHWHWIDBERTable(Me)
			Dim vBV_RT_FABASMANBER = New BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable(Me)
			Dim vBV_RT_TAXLITYPBER = New BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable(Me)
			Dim vC01TEXTEIDBER = New C01TEXTEIDBERView.C01TEXTEIDBERTable(Me)
            Dim vFEGRU = New FEGRUView.FEGRUTable(Me)
			Dim vGJBER = New GJBERView.GJBERTable(Me)
			Dim vUZBER = New UZBERView.UZBERTable(Me)
            Dim vZUOBER = New ZUOBERView.ZUOBERTable(Me)
            Dim vRT_ADRSKRZNAMEIDSBER = New RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable(Me)
            Dim vRT_ADRSKRZNAMEAPIDSBER = New RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable(Me)
            Dim vC01VIELZWEL = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.C01VIELZWELTable(Me)
            Dim vC01VIELZWID = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.C01VIELZWIDTable(Me)
            Dim vERFVIELZW1ID = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.ERFVIELZW1IDTable(Me)
            Dim vERFVIELZW2ID = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.ERFVIELZW2IDTable(Me)
            Dim vERFVIELZW3ID = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.ERFVIELZW3IDTable(Me)
            Dim vERGDAT1ID = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.ERGDAT1IDTable(Me)
            Dim vERGDAT2ID = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.ERGDAT2IDTable(Me)
            Dim vLAGORT = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.LAGORTTable(Me)
            Dim vLANDSL = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.LANDSLTable(Me)
            Dim vNAMEAGANID = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.NAMEAGANIDTable(Me)
            Dim vSTANDORT = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.STANDORTTable(Me)
            Dim vSTATUSAKT = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.STATUSAKTTable(Me)
            Dim vSTATUSSACH = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.STATUSSACHTable(Me)
            Dim vSTATUSTX = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.STATUSTXTable(Me)
            Dim vSTATUSTXID = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.STATUSTXIDTable(Me)
            Dim vUSERDATAENIDBER = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.USERDATAENIDBERTable(Me)
            Dim vUSERDATZUIDBER = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.USERDATZUIDBERTable(Me)
            Dim vVGART = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.VGARTTable(Me)
        End Sub

		''' <summary>
		''' Both arguments are ignored; every call returns a new view over this table, unlike
		''' AKTEST01Table.CreateView, which branches on the parent row.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
			Return New AKTEView(Me)
		End Function

		''' <summary>
		''' The new row passes through InitRow before it is returned, so callers get an initialised
		''' AKTERow.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return Me.InitRow(New AKTERow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(AKTERow)
			End Get
		End Property

		Public Class AKTERow
                Inherits BaseTypes.P6.AKTE.AKTEView.AKTETable.AKTERow

            Public Sub New(ByVal table As AKTETable)
                MyBase.New(table)
			End Sub

		End Class

	End Class

	''' <summary>
	''' Konkrete Zeile
	''' </summary>
	Public Class AKTERowView
	Inherits BaseTypes.P6.AKTE.AKTEView.AKTERowView

		''' <summary>
		''' Wraps an AKTERow from the concrete table inside the given view; this is the constructor
		''' NewRow(innerRow) calls.
		''' </summary>
		Public Sub New(ByVal container As AKTEView, ByVal innerRow As AKTETable.AKTERow)
			MyBase.New(container, innerRow)
		End Sub

		''' <summary>
		''' Wird aufgerufen wenn sich der Wert irgendeiner Spalte in dieser Zeile ändert. Dabei wird auf den konkreten
		''' Namen der geänderten Spalte eingegangen und es werden abhängige Spalten geändert oder Daten geladen
		''' </summary>
        ''' <param name="e">
        ''' Übergabeparameter enthält Namen der Spalte sowie den alten und neuen Wert
        ''' </param>
        Private _PKeyChanging As Boolean = False

		''' <summary>
		''' The base handler runs first. When AKTE_PKEY changes from outside the key-part setters,
		''' five derived notifications follow, with old and new part values computed from e.OldValue
		''' and e.NewValue, and the method returns. Parts that do not apply to the current Context
		''' come out as empty strings on both sides. Example in P6.AKTEWIDE: a key going from "A"
		''' padded to 20 plus "01" to the same main key plus "02" reports AKTE_SUBKEY "01" to "02"
		''' and AKTE_MAINKEY "A" to "A".
		''' </summary>
		Protected Overrides Sub OnPropertyChanged(ByVal e As PropertyChangedEventArgs)
			MyBase.OnPropertyChanged(e)

			If Not _PKeyChanging AndAlso e.Column Is DirectCast(Me.View, AKTEView)._AKTE_PKEYColumn Then
				Me.OnPropertyChanged("AKTE_MAINKEY", GetMainKey(e.OldValue), GetMainKey(e.NewValue))
				Me.OnPropertyChanged("AKTE_SUBKEY", GetSubKey(e.OldValue), GetSubKey(e.NewValue))
				Me.OnPropertyChanged("AKTY_KYVG11", GetKyVG11(e.OldValue), GetKyVG11(e.NewValue))
				Me.OnPropertyChanged("AKTY_KYLAND", GetKyLand(e.OldValue), GetKyLand(e.NewValue))
				Me.OnPropertyChanged("AKTY_KYVARI", GetKyVari(e.OldValue), GetKyVari(e.NewValue))
				Return
			End If

			' Reached only for changes other than an outside PKEY change. Option Strict Off lets
			' NewValue convert implicitly to String before the header reload.
			If e.Column Is DirectCast(Me.View, AKTEView)._VGART_VALUE1Column Then
				Dim ValueNew As String = e.NewValue
				UpdateFeGruHeader(ValueNew)
			End If

		End Sub

#Region"Schlagthesaurus"
		''' <summary>
		''' Liste der Schlagthesaurus-Einträge incl Umbrüchen
		''' </summary>
		Public ReadOnly Property AKTE_SCHLAGTHESAURUS() As String
			Get
				' Joins the K183ID_VALUE3 value of every AKTEST02 detail row, one per line.
				Dim keywords As String = ""
				For Each aktest02Row As AKTEST02View.AKTEST02RowView In Me.DetailViews("AKTE_AKTEST02").Rows
					keywords &= aktest02Row.K183ID_VALUE3 & vbCrLf
				Next
                ' Trimming the CR and LF characters removes the trailing separator. Example:
                ' values "A" and "B" build "A" CRLF "B" CRLF and return "A" CRLF "B". Leading line
                ' breaks from empty first values are removed as well.
                Return keywords.Trim(vbCrLf.ToCharArray)
            End Get
		End Property

#End Region

#Region "AKTE PKEY"

		''' <summary>
		''' Hauptkey der AKTE
		''' </summary>
		Public Property AKTE_MAINKEY As String
			Get
				' In P6.AKTEAKTY GetMainKey always yields an empty string, so this getter returns
				' empty there.
				Return GetMainKey(AKTE_PKEY)
			End Get
			Set
				' The flag stops OnPropertyChanged from re-raising the key-part notifications for
				' the AKTE_PKEY write below.
				_PKeyChanging = True
                ' In P6.AKTEWIDE the main key fills a 20-character slot before the subkey.
                ' Example: Value "AB" with subkey "07" gives "AB", 18 spaces, then "07". PadRight
                ' does not shorten a value longer than 20 characters.
                If Me.View.Document.Context = "P6.AKTEWIDE" Then
                    AKTE_PKEY = Value.PadRight(20) & GetSubKey(AKTE_PKEY)
                ElseIf Me.View.Document.Context = "P6.AKTE" Then
                    ' In P6.AKTE the value becomes the whole key. In any other context the setter
                    ' leaves AKTE_PKEY unchanged.
                    AKTE_PKEY = Value
                End If
                _PKeyChanging = False
			End Set
		End Property

		''' <summary>
		''' Unterkey der AKTE
		''' </summary>
		Public Property AKTE_SUBKEY() As String
			Get
				' Non-empty only in P6.AKTEWIDE; see GetSubKey.
				Return GetSubKey(AKTE_PKEY)
			End Get
			Set
				_PKeyChanging = True
                    ' Only P6.AKTEWIDE stores a subkey; in every other context this setter only
                    ' toggles the flag.
                    If Me.View.Document.Context = "P6.AKTEWIDE" Then
                        AKTE_PKEY = GetMainKey(AKTE_PKEY).PadRight(20) & Value
                    End If
                _PKeyChanging = False
            End Set
		End Property

		''' <summary>
		''' Gibt den Hauptkey aus, variiert je nach Dokumentenkontext
		''' </summary>
		''' <param name="PKey">
		''' Der Pkey, aus dem des Hauptkey herraus sortiert wird
		''' </param>
		Private Function GetMainKey(ByVal PKey As String) As String
			' In every context except P6.AKTEAKTY, takes at most the first 20 characters and trims
			' them. Example: "AB" plus 18 spaces plus "07" gives "AB". Nothing or an empty key
			' gives an empty string, and so does any key in P6.AKTEAKTY.
			Dim mainKey As String = String.Empty
            If Me.View.Document.Context <> "P6.AKTEAKTY" Then
                If Not String.IsNullOrEmpty(PKey) Then
                    mainKey = PKey.Substring(0, Math.Min(20, PKey.Length)).Trim()
                End If
            End If
            Return mainKey
        End Function

		''' <summary>
		''' Gibt den Subkey aus, variiert je nach Dokumentenkontext
		''' </summary>
		''' <param name="PKey">
		''' Der Pkey, aus dem der Subkey herraus sortiert wird 
		''' </param>
		Private Function GetSubKey(ByVal PKey As String) As String
			' Returns everything from index 20 onward, untrimmed, and only in P6.AKTEWIDE. A key
			' of 20 characters or fewer gives an empty string.
			Dim subKey As String = String.Empty
            If Me.View.Document.Context = "P6.AKTEWIDE" Then
                If Not String.IsNullOrEmpty(PKey) Then
                    If PKey.Length > 20 Then
                        subKey = PKey.Substring(20)
                    End If
                End If
            End If
            Return subKey
        End Function

		''' <summary>
		''' Property für AKTY_KYVG11 für den AKTY-Pkey
		''' </summary>
		Public Property AKTY_KYVG11 As String

			Get
				' The three AKTY parts read from AKTE_PKEY only in P6.AKTEAKTY; in other contexts
				' they are empty.
				Return GetKyVG11(AKTE_PKEY)
			End Get
			Set(ByVal value As String)
				_PKeyChanging = True
                If Me.View.Document.Context = "P6.AKTEAKTY" Then
                    ' The key is rebuilt as two characters for KYVG11, two for KYLAND, then
                    ' KYVARI. Example: "A", "DE" and "01" give "A DE01". The other two parts are
                    ' read back from the current key before it is overwritten.
                    AKTE_PKEY = value.PadRight(2) & GetKyLand(AKTE_PKEY).PadRight(2) & GetKyVari(AKTE_PKEY)
                End If
				_PKeyChanging = False
			End Set
		End Property

		''' <summary>
		''' Property für AKTY_KYLAND für den AKTY-Pkey
		''' </summary>
		Public Property AKTY_KYLAND As String
			Get
				Return GetKyLand(AKTE_PKEY)
			End Get
			Set(ByVal value As String)
				_PKeyChanging = True
                If Me.View.Document.Context = "P6.AKTEAKTY" Then
                    ' Same 2+2+rest layout as the KYVG11 setter, with the new value in the second
                    ' slot.
                    AKTE_PKEY = GetKyVG11(AKTE_PKEY).PadRight(2) & value.PadRight(2) & GetKyVari(AKTE_PKEY)
                End If
				_PKeyChanging = False
			End Set
		End Property

		''' <summary>
		''' Property für AKTY_KYVARI für den AKTY-Pkey
		''' </summary>
		Public Property AKTY_KYVARI As String
			Get
				Return GetKyVari(AKTE_PKEY)
			End Get
			Set(ByVal value As String)
				_PKeyChanging = True
                If Me.View.Document.Context = "P6.AKTEAKTY" Then
                    ' Same layout with the new value as the tail. KYVARI is not padded, so its
                    ' length sets the key length.
                    AKTE_PKEY = GetKyVG11(AKTE_PKEY).PadRight(2) & GetKyLand(AKTE_PKEY).PadRight(2) & value
                End If
				_PKeyChanging = False
			End Set
		End Property

		''' <summary>
		''' Gib den AKTY_KyVG11 aus, hier muss res Dokumentenkontext bekannt sein
		''' </summary>
		''' <param name="PKey">
		''' Die Quelle für den Datenwert
		''' </param>
		Private Function GetKyVG11(ByVal PKey As String) As String
			' First up to two characters, trimmed. Example: "A DE01" gives "A". Returns empty
			' outside P6.AKTEAKTY or for Nothing or an empty key.
			Dim kyVG11 As String = String.Empty
            If Me.View.Document.Context = "P6.AKTEAKTY" Then
                If Not String.IsNullOrEmpty(PKey) Then
                    kyVG11 = PKey.Substring(0, Math.Min(2, PKey.Length)).Trim()
                End If
            End If
            Return kyVG11
        End Function

		''' <summary>
		''' Gib den AKTY_KyLand aus, hier muss der Dokumentenkontext bekannt sein
		''' </summary>
		''' <param name="PKey">
		''' Die Quelle für den Datenwert
		''' </param>
		Private Function GetKyLand(ByVal PKey As String) As String
			' Characters at index 2 and 3, trimmed. Math.Min keeps a three-character key in range.
			' Example: "A DE01" gives "DE", and "A D" gives "D".
			Dim kyLand As String = String.Empty
            If Me.View.Document.Context = "P6.AKTEAKTY" Then
                If Not String.IsNullOrEmpty(PKey) Then
                    If PKey.Length > 2 Then
                        kyLand = PKey.Substring(2, Math.Min(2, PKey.Length - 2)).Trim()
                    End If
                End If
            End If
            Return kyLand
        End Function

		''' <summary>
		''' Gib den AKTY_KyVari aus, hier muss der Dokumentenkontext bekannt sein
		''' </summary>
		''' <param name="PKey">
		''' Die Quelle für den Datenwert
		''' </param>
		Private Function GetKyVari(ByVal PKey As String) As String
			' Everything from index 4 onward, trimmed. Example: "A DE01" gives "01". Keys of four
			' characters or fewer give an empty string.
			Dim kyVari As String = String.Empty
            If Me.View.Document.Context = "P6.AKTEAKTY" Then
                If Not String.IsNullOrEmpty(PKey) Then
                    If PKey.Length > 4 Then
                        kyVari = PKey.Substring(4).Trim()
                    End If
                End If
            End If
            Return kyVari
        End Function

#End Region

#Region "Feld FeGru"
		''' <summary>
		''' Tritt ein wenn die Kopf für die Datenfelder aktualisiert wurde
		''' </summary>
		''' <param name="sender">Sender des Events</param>
		''' <param name="e">Argumente</param>
		Public Event FeGruHeaderLoaded(ByVal sender As Object, ByVal e As EventArgs)



		' Held as Object and made on first use, so that the row's type loads and its rows are made
		' where there is no WPF (Mono).
		Private _FeGruHeaderBrush As Object
		''' <summary>
		''' Brushes mit Farbdaten
		''' </summary>
		Public ReadOnly Property FeGruHeaderBrush As ObservableCollection(Of System.Windows.Media.Brush)
			Get
				' Created on the first read and kept afterwards, so bound controls always see the
				' same collection instance.
				If _FeGruHeaderBrush Is Nothing Then _FeGruHeaderBrush = New ObservableCollection(Of System.Windows.Media.Brush)
				Return CType(_FeGruHeaderBrush, ObservableCollection(Of System.Windows.Media.Brush))
			End Get
		End Property

		''' <summary>
		''' Created with the row and never replaced; UpdateFeGruHeader clears and refills it in
		''' place, so bindings stay attached.
		''' </summary>
		Private ReadOnly _FeGruHeaderText As New ObservableCollection(Of String)
		''' <summary>
		''' Die Texte aus der Tabelle der Feldgruppen werden hier geladen und zur Lade der Labels im Formular verwendet
		''' </summary>
		Public ReadOnly Property FeGruHeaderText As ObservableCollection(Of String)
			Get
				Return _FeGruHeaderText
			End Get
		End Property

		''' <summary>
		''' Aktualisiere das Fachgebietsheader
		''' </summary>
		Public Sub UpdateFeGruHeader(ByVal VgArtGr As String)
			' Both lists are emptied first, so if the lookup below finds nothing, the captions
			' stay empty and the brushes end up all default.
			FeGruHeaderText.Clear()
            FeGruHeaderBrush.Clear()
            ' If MdK270Akte returns Nothing, Using skips disposal and only the padding loop below
            ' runs.
            Using MdK270 As ObroFen.Data.Specialized.ModelDocument = DirectCast(Me.View.Document, AKTEDocument).MdK270Akte
                If MdK270 IsNot Nothing Then
                    Dim Tbl As ModelTable = MdK270.MainView.Table
                    ' Looks up rows whose PKEY equals the group value through the table's PKEY
                    ' index; only the first match is used.
                    Dim VgartGrFound As ModelRowCollection = Tbl.IndexContainer.GetIndex(Tbl.Columns("PKEY")).GetRows(VgArtGr)
                    If VgartGrFound.Count > 0 Then
                        Dim vgartGrRow As ModelRow = VgartGrFound(0)
                        Dim rel = MdK270.Relations("K270AKTE_BV_BEZFEGRUBER")
                        ' One caption and one brush are added per child row of the
                        ' K270AKTE_BV_BEZFEGRUBER relation, so the two lists line up index for
                        ' index.
                        For i As Integer = 0 To vgartGrRow.GetChildRows(rel).Count - 1
                            Dim FeGru As ModelRow = vgartGrRow.GetChildRows(rel)(i)
                            ' The caption is VALUEDB of the first child in the
                            ' BV_BEZFEGRUBER_BEZFEGRUBER relation of this field-group row.
                            FeGruHeaderText.Add(DirectCast(FeGru.GetChildRows(FeGru.Table.Relations("BV_BEZFEGRUBER_BEZFEGRUBER")).FirstOrDefault(), PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.BEZFEGRUBERTable.BEZFEGRUBERRow).VALUEDB)
                            ' VALUEDB of the first FARBEBER child is read as an OLE colour and
                            ' turned into a System.Drawing.Color through ColorTranslator.FromOle.
                            Dim headerColor As System.Drawing.Color = ColorTranslator.FromOle(DirectCast(FeGru.GetChildRows(FeGru.Table.Relations("BV_BEZFEGRUBER_FARBEBER")).FirstOrDefault(), PO7DataClassLibrary.BaseTypes.P6.K270AKTE.BV_BEZFEGRUBERView.FARBEBERTable.FARBEBERRow).VALUEDB)
                            ' A header whose colour equals SystemColors.Control gets the default
                            ' brush, so each brush stays at the same index as its caption.
                            If headerColor <> SystemColors.Control Then
                                ' Copies the alpha, red, green and blue bytes into a WPF colour,
                                ' because System.Drawing and System.Windows.Media use separate
                                ' colour types.
                                FeGruHeaderBrush.Add(New SolidColorBrush(System.Windows.Media.Color.FromArgb(headerColor.A, headerColor.R, headerColor.G, headerColor.B)))
                            Else
                                FeGruHeaderBrush.Add(DirectCast(Me.View.Document, AKTEDocument).DefaultHeaderBrush)
                            End If
                        Next
                    End If
                    ' Raised whenever the K270 document is present, even when no matching group
                    ' row was found.
                    RaiseEvent FeGruHeaderLoaded(Me, EventArgs.Empty)
                End If
                ' Pads the brush list to 26 entries (indices 0 to 25) with the default brush.
                ' Example: three group brushes gain 23 defaults; 26 or more gain none. Captions
                ' are not padded.
                For i As Integer = FeGruHeaderBrush.Count To 25
                    FeGruHeaderBrush.Add(DirectCast(Me.View.Document, AKTEDocument).DefaultHeaderBrush)
                Next
            End Using
		End Sub

#End Region

    End Class

End Class

''' <summary>
''' TEST01
''' </summary>
Public Class AKTEST01View
Inherits BaseTypes.P6.AKTE.AKTEST01View
	''' <summary>
	''' Wraps an existing AKTEST01Table; CreateView uses this constructor when no parent row is
	''' given.
	''' </summary>
	Public Sub New(ByVal mt As AKTEST01Table)
            MyBase.New(mt)
		End Sub

	''' <summary>
	''' Constructors for each parent row type CreateView can receive: an AKTE row view, an AKTE
	''' table row, or an AKTEST01 row view or table row.
	''' </summary>
	Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
		End Sub

	Public Sub New(ByVal parentRow As AKTEST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST01Table.AKTEST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <summary>
        ''' DirectCast requires an AKTEST01Row; any other inner row type raises
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New AKTEST01RowView(Me, DirectCast(innerRow, AKTEST01Table.AKTEST01Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Konkrete Tabellenskl.
        ''' </summary>
        Public Class AKTEST01Table
        Inherits BaseTypes.P6.AKTE.AKTEST01View.AKTEST01Table
            ''' <summary>
            ''' Used only by Clone, which passes the empty table to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New
		End Sub

        Public Sub New(ByVal parentTable As AKTEView.AKTETable)
            MyBase.New(parentTable)
		End Sub

        Public Overrides Function Clone() As ModelTable
            Return Me.InitClone(New AKTEST01Table)
        End Function

        ''' <summary>
        ''' Creates a single child table with this table as its parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            ' Nicht referenzierte Tabellen die vom Benutzer benötigt werden

            Dim vCUOPID = New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST01View.CUOPIDTable(Me)

        End Sub

        ''' <summary>
        ''' Chooses the constructor matching the runtime type of parentRow. Row views and table rows
        ''' have separate constructors, so each type needs its own branch. Any other parent type
        ''' falls back to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            '       Fuer jede Elterntabelle deren primaer verknuepfte Kindtabelle diese Tabelle ist, muss explizit ein Elternzweig vorhanden sein
            If parentRow Is Nothing Then Return New AKTEST01View(Me)

            If TypeOf parentRow Is AKTEView.AKTERowView Then
				Return New AKTEST01View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)

            ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                Return New AKTEST01View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)

            ElseIf TypeOf parentRow Is AKTEST01View.AKTEST01RowView Then
                Return New AKTEST01View(DirectCast(parentRow, AKTEST01View.AKTEST01RowView), parentRelation)

            ElseIf TypeOf parentRow Is AKTEST01View.AKTEST01Table.AKTEST01Row Then
                Return New AKTEST01View(DirectCast(parentRow, AKTEST01View.AKTEST01Table.AKTEST01Row), parentRelation)

            Else
                Return MyBase.CreateView(parentRelation, parentRow)

            End If

        End Function

        ''' <summary>
        ''' Rows pass through InitRow before they are handed out.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New AKTEST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Concrete row type, matching RowType.
        ''' </summary>
        Public Class AKTEST01Row
                Inherits BaseTypes.P6.AKTE.AKTEST01View.AKTEST01Table.AKTEST01Row

            Public Sub New(ByVal table As AKTEST01Table)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Konkrete Zeile
    ''' </summary>
    Public Class AKTEST01RowView
	    Inherits BaseTypes.P6.AKTE.AKTEST01View.AKTEST01RowView

		''' <summary>
		''' Used by AKTEST01View.NewRow to wrap each AKTEST01Row.
		''' </summary>
		Public Sub New(ByVal container As AKTEST01View, ByVal innerRow As AKTEST01View.AKTEST01Table.AKTEST01Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
