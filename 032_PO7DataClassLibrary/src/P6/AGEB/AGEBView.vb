' A typed view over AGEB data. AGEBView wraps an AGEBTable that holds AGEBRow objects, and NewRow
' exposes each inner row to the view as an AGEBRowView. A view built from a document first creates
' a fresh AGEBTable for it. The table's CreateChildTables attaches eleven child tables with the
' table as their parent, and its CreateView always returns a new main view over that table. The
' row view adds choice lists for bound controls, built on first use, and two properties that read
' and write the count and unit parts of the single ZDIFF_VALUEDB string.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Namespace P6.AGEB

''' <summary>
''' <para>Diese Klasse repräsentiert eine typisierte Sicht auf die Daten des Typs AGEBDocument.</para>
''' <para>Anwender der Klasse erzeugen neue Instanzen direkt oder mit den Möglichkeiten von <see cref="ModelView"/></para> 
''' <para>Anwender können neue typisierte Zeilen direkt oder mit Funktionen der Oberklassen erzeugen und der Sicht hinzufügen.</para> 
''' </summary>
Partial Public Class AGEBView
    Inherits BaseTypes.P6.AGEB.AGEBView


    ''' <summary>
    ''' Builds a new AGEBTable over the document and passes it to the table overload below, so every
    ''' view made from a document gets a table of its own.
    ''' </summary>
    Public Sub New(ByVal document As AGEBDocument)
        MyClass.New(New AGEBTable(document))
    End Sub

    Public Sub New(ByVal mt As AGEBTable)
        MyBase.new(mt)
    End Sub

    Public Sub New(ByVal parentRow As AGEBRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AGEBTable.AGEBRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Wraps each inner row for this view. DirectCast throws InvalidCastException unless the row is
    ''' an AGEBTable.AGEBRow, so this method and RowType must name matching types.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AGEBRowView(Me, DirectCast(innerRow, AGEBTable.AGEBRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(AGEBRowView)
        End Get
    End Property

#Region "Untertyp AGEBTable"

    ''' <summary>
    ''' <para>		Basierend auf dem Datencontainer 'Tabellen' stellt diese Klasse eine typisierte Sicht auf die Daten des Typs AGEB dar.	</para>
    ''' <para>(nicht geschachtelte Hauptsicht).	</para>
    ''' <para>Anwender der Klasse können selbst neue Instanzen anlegen, entweder direkt oder mit Hilfe der Funktionen von 	ModelTable.</para>
    ''' <para>Sie können typisierte Zeilen aufnehmen, entweder direkt oder mit Funktionen der Oberklassen.</para> 
    ''' </summary>
    Partial Public Class AGEBTable
        Inherits BaseTypes.P6.AGEB.AGEBView.AGEBTable


        ''' <summary>
        ''' The parameterless constructor serves Clone, which passes an empty table to InitClone to
        ''' be filled.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal document As AGEBDocument)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AGEBTable())
        End Function

        ''' <summary>
        ''' Only the constructor calls matter here. lChildTabelle is overwritten each time, and
        ''' every child table receives this table as its parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim lChildTabelle As ObroFen.Data.ModelTable

            lChildTabelle = New BaseTypes.P6.AGEB.AGEBView.ABRCODETable(Me)
            lChildTabelle = New BaseTypes.P6.AGEB.AGEBView.DIDTable(Me)
            lChildTabelle = New BaseTypes.P6.AGEB.AGEBView.GEBOVGARTTable(Me)
            lChildTabelle = New BaseTypes.P6.AGEB.AGEBView.GÜLDATIDTable(Me)
            lChildTabelle = New BaseTypes.P6.AGEB.AGEBView.KRZLBEHÖRDETable(Me)
            lChildTabelle = New BaseTypes.P6.AGEB.AGEBView.SIDTable(Me)
            lChildTabelle = New BaseTypes.P6.AGEB.AGEBView.USERDATAENIDBERTable(Me)
            lChildTabelle = New BaseTypes.P6.AGEB.AGEBView.USERDATZUIDBERTable(Me)
            lChildTabelle = New BaseTypes.P6.AGEB.AGEBView.WÄHSLLAND1Table(Me)
            lChildTabelle = New BaseTypes.P6.AGEB.AGEBView.WÄHSLLAND2Table(Me)
            lChildTabelle = New BaseTypes.P6.AGEB.AGEBView.ZDIFFTable(Me)
        End Sub

        ''' <summary>
        ''' Both arguments are ignored. Whatever the relation or parent row, the result is a new
        ''' top-level AGEBView over this table.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New AGEBView(Me)
        End Function

        ''' <summary>
        ''' Each new row passes through the base InitRow before it is returned. RowType below names
        ''' the same AGEBRow type.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AGEBRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AGEBRow)
            End Get
        End Property

#Region "Untertyp AGEBTable.AGEBRow"

        ''' <summary>
        ''' <para>	Diese Klasse stellt eine Datenzeile der Klasse AGEBTable dar	</para>
        ''' <para>Anwender der Klasse können selber neue Instanzen von ihr anlegen, entweder direkt oder mit den Funktionen von ModelTable.</para>
        ''' <para>Sie können solche Zeilen dann über <see cref="AGEBTable.NewRow()"/> aufnehmen.</para>
        ''' </summary>
        Partial Public Class AGEBRow
            Inherits BaseTypes.P6.AGEB.AGEBView.AGEBTable.AGEBRow


            Public Sub New(ByVal table As AGEBTable)
                MyBase.New(table)
            End Sub

        End Class

#End Region 'Untertyp AGEBTable.AGEBRow 

    End Class

#End Region 'Untertyp AGEBTable 

#Region "Untertyp AGEBRowView"


    ''' <summary>
    ''' 	Diese Klasse stellt eine typisierte Sicht auf eine Zeile des Typs AGEB bereit (Hauptsicht).
    ''' </summary>
    Partial Public Class AGEBRowView
        Inherits BaseTypes.P6.AGEB.AGEBView.AGEBRowView

        Public Sub New(ByVal container As AGEBView, ByVal innerRow As AGEBTable.AGEBRow)
            MyBase.New(container, innerRow)
        End Sub


        ''' <summary>
        ''' Cached per row view: the list is built on first read and the same instance is returned
        ''' after that, so bindings see one stable collection.
        ''' </summary>
        Private _ageb_Feldbereiche As ObjectModel.ObservableCollection(Of GÜLINTIDItem)
        Public ReadOnly Property AGEB_Feldbereiche() As ObjectModel.ObservableCollection(Of GÜLINTIDItem)
            Get
                If _ageb_Feldbereiche Is Nothing Then
                    _ageb_Feldbereiche = New ObjectModel.ObservableCollection(Of GÜLINTIDItem)
                    ' The entry with the empty key comes first, so a blank stored key still
                    ' matches an item.
                    _ageb_Feldbereiche.Add(New GÜLINTIDItem("", "kein"))
                    _ageb_Feldbereiche.Add(New GÜLINTIDItem("A", "Amtliche Datumsangaben (C15)"))
                    _ageb_Feldbereiche.Add(New GÜLINTIDItem("M", "Merkmalbez. Datumsangaben (C16)"))
                    _ageb_Feldbereiche.Add(New GÜLINTIDItem("F", "Fakturierungsdatum"))
                    _ageb_Feldbereiche.Add(New GÜLINTIDItem("D", "Tagesdatum"))
                    _ageb_Feldbereiche.Add(New GÜLINTIDItem("L", "Taxfälligkeitsdatum"))
                End If
                Return _ageb_Feldbereiche
            End Get
        End Property

        Private _ageb_LogicOperators As ObjectModel.ObservableCollection(Of String)
        Public ReadOnly Property AGEB_LogicOperators() As ObjectModel.ObservableCollection(Of String)
            Get
                ' Same lazy pattern as AGEB_Feldbereiche. The empty string comes first among the
                ' nine entries, so a blank value is a valid choice.
                If _ageb_LogicOperators Is Nothing Then
                    _ageb_LogicOperators = New ObjectModel.ObservableCollection(Of String)
                    _ageb_LogicOperators.Add("")
                    _ageb_LogicOperators.Add("==")
                    _ageb_LogicOperators.Add("<>")
                    _ageb_LogicOperators.Add(">=")
                    _ageb_LogicOperators.Add(">>")
                    _ageb_LogicOperators.Add("<=")
                    _ageb_LogicOperators.Add("<<")
                    _ageb_LogicOperators.Add("vh")
                    _ageb_LogicOperators.Add("nv")
                End If
                Return _ageb_LogicOperators
            End Get
        End Property

        ''' <summary>
        ''' ZDIFF_VALUEDB holds the count in positions 0 to 2, a space at 3 and the unit at 4. For
        ''' example, "12  T" gives count "12" here and unit "T" from AGEB_ZDIFFEINHEIT.
        ''' </summary>
        Public Property AGEB_ZDIFFANZAHL() As String
            Get
                ' A string shorter than three characters yields an empty count rather than a
                ' partial one.
                If Not ZDIFF_VALUEDB Is Nothing AndAlso ZDIFF_VALUEDB.Length > 2 Then
                    Return ZDIFF_VALUEDB.Substring(0, 3).Trim
                Else
                    Return String.Empty
                End If
            End Get
            Set(ByVal value As String)
                ' Null or empty input clears the whole field, unit included.
                If Not String.IsNullOrEmpty(value) Then
                    If value.Length > 2 Then
                        ' Longer input is cut to three characters, so "1234" becomes "123".
                        value = value.Substring(0, 3)
                    End If

                    Dim lAnzahl As String = value.PadRight(3, " "c)
                    Dim lEinheit As String = String.Empty
                    If Not String.IsNullOrEmpty(ZDIFF_VALUEDB) Then
                        ' The unit is the last character of the current value. Writing "7" over
                        ' "12  T" gives "7  " & " " & "T" = "7   T". With no current value the
                        ' result is "7   ", four characters, and the unit getter then returns
                        ' empty.
                        lEinheit = ZDIFF_VALUEDB.Substring(ZDIFF_VALUEDB.Length - 1)
                    End If

                    ZDIFF_VALUEDB = lAnzahl & " " & lEinheit
                Else
                    ZDIFF_VALUEDB = String.Empty
                End If
            End Set
        End Property

        Public Property AGEB_ZDIFFEINHEIT() As String
            Get
                ' Requires at least five characters, because the unit sits at index 4.
                If Not ZDIFF_VALUEDB Is Nothing AndAlso ZDIFF_VALUEDB.Length > 4 Then
                    Return ZDIFF_VALUEDB.Substring(4, 1).Trim
                Else
                    Return String.Empty
                End If
            End Get
            Set(ByVal value As String)
                ' Null or empty input leaves ZDIFF_VALUEDB unchanged. Of longer input, only the
                ' first character is kept.
                If Not String.IsNullOrEmpty(value) Then
                    value = value.Substring(0, 1)
                    If Not ZDIFF_VALUEDB Is Nothing AndAlso ZDIFF_VALUEDB.Length > 2 Then
                        ' Keeps the three count characters and replaces everything after them, so
                        ' "12  T" with "M" becomes "12  M".
                        Dim lAnzahl As String = ZDIFF_VALUEDB.Substring(0, 3)
                        ZDIFF_VALUEDB = lAnzahl & " " & value
                    Else
                        ' With no count present, the unit is left-padded to "    M" so it lands at
                        ' index 4, and the count then reads back as empty.
                        ZDIFF_VALUEDB = value.PadLeft(5, " "c)
                    End If
                End If
            End Set
        End Property


        ''' <summary>
        ''' Enthält alle Feldbereiche für ein GULDATID
        ''' </summary>
        Public Class GÜLINTIDItem
            Private _pkey As String = String.Empty
            Private _bezeichnung As String = String.Empty

            ''' <summary>
            ''' An immutable key and label pair; PKEY and BEZEICHNUNG only expose the values set
            ''' here.
            ''' </summary>
            Public Sub New(ByVal pkey As String, ByVal bezeichnung As String)
                Me._pkey = pkey
                Me._bezeichnung = bezeichnung
            End Sub
            Public ReadOnly Property PKEY() As String
                Get
                    Return _pkey
                End Get
            End Property
            Public ReadOnly Property BEZEICHNUNG() As String
                Get
                    Return _bezeichnung
                End Get
            End Property
        End Class
    End Class
#End Region 'Untertyp AGEBRowView 
End Class

End Namespace
