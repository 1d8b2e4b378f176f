#Region " Imports "

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized

Imports PO7DataClassLibrary.BaseTypeBase

#End Region

Namespace P6.LKOS


    ''' <summary>
    ''' Represents a LKOSView in a GUI compatible way.
    ''' </summary>
    Public Class LKOSView : Inherits BaseTypes.P6.LKOS.LKOSView

#Region " Constructors "

        Public Sub New(document As LKOSDocument)
            ' Building a view from a document always creates a fresh LKOSTable for it, so two
            ' views built this way never share a table.
            Me.New(New LKOSTable(document))
        End Sub

        Public Sub New(mt As LKOSTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(parentRow As LKOSRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As LKOSTable.LKOSRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        ''' <summary>
        ''' Indicates the ability to use GUI bound GUI functionality.
        ''' </summary>
        ''' <value>True.</value>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean

            Get
                Return True
            End Get
        End Property

#Region " Helper Methods "

#Region " Row Creation "

        'Defines the usage of this ModelRowView inside a ModelDataCollection. 
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Throws InvalidCastException unless innerRow is an LKOSTable.LKOSRow. Keep it in step
            ' with RowType and LKOSTable.NewRow.
            Return New LKOSRowView(Me, DirectCast(innerRow, LKOSTable.LKOSRow))
        End Function

        'Defines the usage of this ModelRowView inside a ModelDataCollection. 
        Public Overrides ReadOnly Property RowType() As Global.System.Type
            Get
                Return GetType(LKOSRowView)
            End Get
        End Property

#End Region

#End Region


#Region " LKOSTable "

        ''' <summary>
        ''' This class represents the (modified) table LKOS which takes part of the current view. See class documentation of LKOSView.
        ''' It's neccessary that every table of a GUI Bound GUI view has an unique & owned model class (This class). 
        ''' This is because the IDB/LKS File structure allows to create more than one ModelRelation between two tables.
        ''' In this case the first generated above table is always the parent. Because the table is the parent then it's not possible
        ''' to create a view composition of tables without creating at least an extra own class for every table. 
        ''' </summary>
        ''' <remarks>Never create an instance of this class!</remarks>
        Public Class LKOSTable : Inherits BaseTypes.P6.LKOS.LKOSView.LKOSTable

#Region " Constructors "

            'Defines the usage of this ModelTable inside a ModelDataCollection. 
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' LKOS is always a root table: its only public constructor takes the document, not a
            ''' parent table. Its CreateView ignores both arguments and always returns a top-level
            ''' LKOSView.
            ''' </summary>
            Public Sub New(document As LKOSDocument)
                MyBase.New(document)
            End Sub

#End Region

#Region " Clone "

            ''' <summary>
            ''' Creates a copy of this table.
            ''' </summary>
            ''' <returns>A ModelTable instance that represents a copy of this table.</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New LKOSTable())

            End Function

#End Region

#Region " Helper Methods "

            ''' <summary>
            ''' Registers the table instances of the related tables to this tabel.
            ''' </summary>
            ''' <remarks>
            ''' The required tables will be lazy evaluated at runtime. 
            ''' </remarks>
            Protected Overrides Sub CreateChildTables()

                ' Only the constructor calls below matter. Each table is created with Me as its
                ' parent, and the variable is overwritten on every line.
                Dim _table As ObroFen.Data.ModelTable

                '-- Forward Related Tables -----------------------------------------------------------------------------------------

                _table = New LKOSST01View.LKOSST01Table(Me)

                'Verschiedene LKOS Texte (OP-Text, Job-Kommentar)
                _table = New LKOSST02View.LKOSST02Table(Me)

                'Zuordnung zwischen Textkennung und Datenfeld
                _table = New LKOSST03View.LKOSST03Table(Me)

                'Liefert die zuordnung zwischen Drucker und Mandanten.
                _table = New MNGIDBERView.MNGIDBERTable(Me)

                'Der Tabelle WRA-Structure feldgelöst
                _table = New BaseTypes.P6.LKOS.LKOSView.ADRSNRTable(Me)

                'Der Tabelle WRA-Structure feldgelöst
                _table = New BaseTypes.P6.LKOS.LKOSView.GEBONRTable(Me)

                'Die Grupen Tabelle
                _table = New BaseTypes.P6.LKOS.LKOSView.GRUIDTable(Me)

                'Der Tabelle WRA-Structure feldgelöst
                _table = New BaseTypes.P6.LKOS.LKOSView.PROJECTTable(Me)

                'Hilft die Datensegmente deinfieren
                _table = New BaseTypes.P6.LKOS.LKOSView.USERDATAENIDBERTable(Me)

                'Hilft die zugehörige User ID zum Datensegment zuzuordnen
                _table = New BaseTypes.P6.LKOS.LKOSView.USERDATZUIDBERTable(Me)

                'Liefert die Nutzungssätze passend zum User.
                _table = New BaseTypes.P6.LKOS.LKOSView.UZTable(Me)

                'Dieser Tabelle enthält Anwendungsspeziefische Daten
                _table = New BaseTypes.P6.LKOS.LKOSView.ZTRGICDTable(Me)

                'n:m Beziehung zwischen Lkos und Prozess für Lkos_Lkos
                _table = New _RELA_RELAView._RELA_RELATable(Me)


            End Sub

#Region " View Creation "

            'Defines which view will be used to create views prom this model.
            '
            'Note: This is the reason why a tracked relations to the correspending detail view tables is not possible
            'at model design time: 
            '
            '- The model parent row (single model row) doesn't know the type of a view
            '- A view has a composition of tables of the corresponding detail views
            '- When a detail view will be added to a parent view then a nested view composition will be created
            '- When creating a nested view composition all views of all levels have to also somehow track all relations 
            '  between all model tables at all levels which they are based related on.
            '- This is neccessary because a view have to "know" which data changes have to be applied on
            '  which underlying relation and their corresponding tables.
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

                'This was the top table which is now replaced with it's current view table.
                Return New LKOSView(Me)

            End Function

            'Defines the usage of this ModelTable inside a ModelDataCollection. 
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New LKOSRow(Me))

            End Function

            'Defines the usage of this ModelTable inside a ModelDataCollection. 
            Public Overrides ReadOnly Property RowType() As Global.System.Type
                Get
                    Return GetType(LKOSRow)
                End Get
            End Property

#End Region

#End Region

#Region " LKOSRow "

            ''' <summary>
            ''' Represents a row in this table.
            ''' </summary>
            Public Class LKOSRow : Inherits BaseTypes.P6.LKOS.LKOSView.LKOSTable.LKOSRow

#Region " Constructores "

                Public Sub New(table As LKOSTable)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class

#End Region

#Region " Objekt Model Implementation "

#Region " LKOSRowView "

        ''' <summary>
        ''' Represents a row view which belongs to this view class LKOSView.
        ''' </summary>
        Public Class LKOSRowView : Inherits BaseTypes.P6.LKOS.LKOSView.LKOSRowView

            ''' <summary>
            ''' Each choice list is built on first read and then kept. Later reads return the same
            ''' instance, so bindings see one list per row view.
            ''' </summary>
            Private _lkos_StatusItem As Global.System.Collections.ObjectModel.ObservableCollection(Of StatusItem)
            Private _lkos_Datensegment As Global.System.Collections.ObjectModel.ObservableCollection(Of Datensegment)
            Private _lkos_Sprache As Global.System.Collections.ObjectModel.ObservableCollection(Of Sprache)

            Public Sub New(container As LKOSView, innerRow As LKOSTable.LKOSRow)
                MyBase.New(container, innerRow)
            End Sub

            ''' <summary>
            ''' Keys run from "1" to "7" in ascending order. The order of the Add calls is the order
            ''' a bound list shows.
            ''' </summary>
            Public ReadOnly Property LKOS_StatusItem() As Global.System.Collections.ObjectModel.ObservableCollection(Of StatusItem)
                Get
                    If (Me._lkos_StatusItem Is Nothing) Then
                        Me._lkos_StatusItem = New Global.System.Collections.ObjectModel.ObservableCollection(Of StatusItem)()
                        Me._lkos_StatusItem.Add(New StatusItem("1", _
                                        "erfasst"))
                        Me._lkos_StatusItem.Add(New StatusItem("2", _
                                        "abrechenbar"))
                        Me._lkos_StatusItem.Add(New StatusItem("3", _
                                        "abgerechnet"))
                        Me._lkos_StatusItem.Add(New StatusItem("4", _
                                        "abgerechnet manuell"))
                        Me._lkos_StatusItem.Add(New StatusItem("5", _
                                        "nicht abrechenbar"))
                        Me._lkos_StatusItem.Add(New StatusItem("6", _
                                        "storniert"))
                        Me._lkos_StatusItem.Add(New StatusItem("7", _
                                        ""))
                    End If
                    Return Me._lkos_StatusItem
                End Get
            End Property

            ''' <summary>
            ''' Three fixed keys, C, W and "-". The list is not filled from data.
            ''' </summary>
            Public ReadOnly Property LKOS_Datensegment() As Global.System.Collections.ObjectModel.ObservableCollection(Of Datensegment)
                Get
                    If (Me._lkos_Datensegment Is Nothing) Then
                        Me._lkos_Datensegment = New Global.System.Collections.ObjectModel.ObservableCollection(Of Datensegment)()
                        Me._lkos_Datensegment.Add(New Datensegment("C"))
                        Me._lkos_Datensegment.Add(New Datensegment("W"))
                        Me._lkos_Datensegment.Add(New Datensegment("-"))
                    End If
                    Return Me._lkos_Datensegment
                End Get
            End Property

            ''' <summary>
            ''' Twelve single-letter language keys in alphabetical order, filled once per row view.
            ''' </summary>
            Public ReadOnly Property LKOS_Sprache() As Global.System.Collections.ObjectModel.ObservableCollection(Of Sprache)
                Get
                    If (Me._lkos_Sprache Is Nothing) Then
                        Me._lkos_Sprache = New Global.System.Collections.ObjectModel.ObservableCollection(Of Sprache)()
                        Me._lkos_Sprache.Add(New Sprache("D"))
                        Me._lkos_Sprache.Add(New Sprache("E"))
                        Me._lkos_Sprache.Add(New Sprache("F"))
                        Me._lkos_Sprache.Add(New Sprache("G"))
                        Me._lkos_Sprache.Add(New Sprache("I"))
                        Me._lkos_Sprache.Add(New Sprache("J"))
                        Me._lkos_Sprache.Add(New Sprache("N"))
                        Me._lkos_Sprache.Add(New Sprache("P"))
                        Me._lkos_Sprache.Add(New Sprache("R"))
                        Me._lkos_Sprache.Add(New Sprache("S"))
                        Me._lkos_Sprache.Add(New Sprache("T"))
                        Me._lkos_Sprache.Add(New Sprache("X"))
                    End If
                    Return Me._lkos_Sprache
                End Get
            End Property

            ''' <summary>
            ''' Sums GESAMTZEIT over the rows of the LKOS_LKOSST01 detail view into LKOS_ISTZEIT.
            ''' For example, rows of 1.5 and 2.25 give 3.75.
            ''' </summary>
            Public Sub UpdateIstZeit()
                Dim totalZeit As Decimal
                Dim DetailView = Me.DetailViews("LKOS_LKOSST01")

                ' Without that detail view LKOS_ISTZEIT keeps its old value. With the view but no
                ' rows it becomes 0.
                If Not DetailView Is Nothing Then

                    ' The typed loop variable casts every detail row to LKOSST01RowView. A row of
                    ' any other type throws InvalidCastException.
                    For Each Row As LKOSST01View.LKOSST01RowView In DetailView.Rows

                        ' Reading GESAMTZEIT on a detail row calls back into this method. That
                        ' row's own flag stops the nested call from recursing again. Decimal
                        ' addition throws OverflowException past Decimal.MaxValue.
                        totalZeit += Row.GESAMTZEIT

                    Next

                    LKOS_ISTZEIT = totalZeit

                End If

            End Sub

            ''' <summary>
            ''' Same pattern as UpdateIstZeit, but sums GESAMTBETRAG into LKOS_OPPOSBETRAG. For
            ''' example, 200 and 50.5 give 250.5.
            ''' </summary>
            Public Sub UpdateKosten()
                Dim totalKosten As Decimal
                Dim DetailView = Me.DetailViews("LKOS_LKOSST01")

                ' Without the detail view the stored amount is left untouched. With the view but
                ' no rows it becomes 0.
                If Not DetailView Is Nothing Then

                    For Each Row As LKOSST01View.LKOSST01RowView In DetailView.Rows

                        totalKosten += Row.GESAMTBETRAG

                    Next

                    LKOS_OPPOSBETRAG = totalKosten

                End If

            End Sub

            ''' <summary>
            ''' Key and label pair for the status list. Both values are fixed at construction and
            ''' read-only afterwards.
            ''' </summary>
            Public Class StatusItem
                Private _pkey As String = String.Empty
                Private _bezeichnung As String = String.Empty

                Public Sub New(pkey As String, bezeichnung As String)
                    _pkey = pkey
                    _bezeichnung = bezeichnung
                End Sub
                Public ReadOnly Property PKEY As String
                    Get
                        Return _pkey
                    End Get
                End Property
                Public ReadOnly Property BEZEICHNUNG As String
                    Get
                        Return _bezeichnung
                    End Get
                End Property
            End Class

            ''' <summary>
            ''' Holds only a key; there is no separate label.
            ''' </summary>
            Public Class Datensegment
                Private _pkey As String = String.Empty
                Public Sub New(pkey As String)
                    _pkey = pkey
                End Sub
                Public ReadOnly Property PKEY As String
                    Get
                        Return _pkey
                    End Get
                End Property
            End Class

            ''' <summary>
            ''' Holds only a key; there is no separate label.
            ''' </summary>
            Public Class Sprache
                Private _pkey As String = String.Empty
                Public Sub New(pkey As String)
                    _pkey = pkey
                End Sub
                Public ReadOnly Property PKEY As String
                    Get
                        Return _pkey
                    End Get
                End Property
            End Class

        End Class

#End Region

#End Region


    End Class

End Namespace
