Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports LETTST05ViewBase = PO7DataClassLibrary.BaseTypes.PI.LETT.LETTST05View
Imports LETTST05ST01ViewBase = PO7DataClassLibrary.BaseTypes.PI.LETT.LETTST05ST01View


Namespace PI.LETT
    ''' <summary>
    ''' Typed view over the LETTST05 sub-table of a LETT record. Each override narrows a
    ''' base-library member to the nested classes below, so rows, row views and child views come
    ''' back as these derived types. Constructors only forward to the base. A dependent view may
    ''' hang from a LETT row or row view, or from a LETTST05 row or row view.
    ''' </summary>
    Public Class LETTST05View
        Inherits LETTST05ViewBase

#Region "Constructions"

        '***************************************************************************************
        '* Metodo creazione Modello Dati Principale, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal mt As LETTST05View.LETTST05Table)

            'Richiama il costruttore base
            MyBase.New(mt)

        End Sub

        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTView.LETTRowView, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub

        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTView.LETTTable.LETTRow, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub


        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST05View.LETTST05RowView, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub


        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST05View.LETTST05Table.LETTST05Row, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub

#End Region

#Region "Proprieta Standard"

        '***************************************************************************************
        '* Si indica se la View puo' essere collegata ad una form grafica
        '***************************************************************************************
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                ' Always True, so a form may bind to this view.
                Return True

            End Get
        End Property

#End Region

#Region "Method"

        '***************************************************************************************
        '* Create a new view typed row
        '***************************************************************************************
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            ' The inner row must be a LETTST05Row from this file. For any other row type CType
            ' raises InvalidCastException. The created class has to stay the one RowType names.
            Return New LETTST05View.LETTST05RowView(Me, CType(innerRow, LETTST05View.LETTST05Table.LETTST05Row))

        End Function

#End Region

#Region "Generic Property"

        '***************************************************************************************
        '* Identifica il tipo di Row gestito dalla Table
        '***************************************************************************************
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Must match the class NewRow builds. Otherwise code that goes by RowType would
                ' expect a different type from the rows it gets.
                Return GetType(LETTST05View.LETTST05RowView)
            End Get
        End Property

#End Region


#Region "Classi Interne : LETTST05"

#Region "Table"

        '***************************************************************************************
        '* Rappresentazione della classe Table Modello 
        '***************************************************************************************
        Public Class LETTST05Table
            Inherits LETTST05ViewBase.LETTST05Table

            ''' <summary>
            ''' Protected and parameterless, so outside code has to supply the parent LETT table.
            ''' Within this class only Clone uses it.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            '***************************************************************************************
            '* Constuttore con la table padre
            '***************************************************************************************
            Public Sub New(ByVal parentTable As LETTView.LETTTable)

                ' Call the base constructor
                MyBase.New(parentTable)

            End Sub


            '***************************************************************************************
            '* Clona la table
            '***************************************************************************************
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' The copy comes from this class's own empty constructor, so it stays a
                ' LETTST05View.LETTST05Table instead of the base table type. InitClone's result is
                ' what gets returned.
                Return Me.InitClone(New LETTST05View.LETTST05Table())

            End Function

            '***************************************************************************************
            '* Creazione delle tabelle figlie generabili tramite relazione
            '***************************************************************************************
            Protected Overrides Sub CreateChildTables()

                'Tabelle da relazione
                Dim tbST01 As New LETTST05ST01View.LETTST05ST01Table(Me)

                'Non ci sono figlie dirette ma le tables sono figlie di una clonazione della parent state Relation
                Dim tbCITID As New PO7DataClassLibrary.BaseTypes.PI.LETT.LETTST05View.CITIDTable(Me)

            End Sub

            '***************************************************************************************
            '* Ricerca di una View specifica da utilizzare in rubrica 
            '* es.. Simuliamo la richiesta di una rubrica di record per il quale vogliamo avere il
            '* risultato del conteggio per provincia 
            '* Il Metodo Factory trova le View che corrisponono al nome di tabella per cui e' stato
            '* richiesto il conteggio e quindi e' possibile andare ad interrogare diversamente 
            '* ogni vista gestita.
            '***************************************************************************************
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

                ' Tested first because the TypeOf tests are all False for Nothing and would pass
                ' it to the base factory. Without a parent row the view works on this table alone
                ' and parentRelation is not used.
                If (parentRow Is Nothing) Then
                    Return New LETTST05View(Me)
                ElseIf (TypeOf parentRow Is LETTView.LETTRowView) Then
                    ' Each branch casts to the type it just tested, so the constructor overload
                    ' for that parent kind is chosen at compile time.
                    Return New LETTST05View(CType(parentRow, LETTView.LETTRowView), parentRelation)
                ElseIf (TypeOf parentRow Is LETTView.LETTTable.LETTRow) Then
                    ' A bare LETT table row is accepted as well as its row view.
                    Return New LETTST05View(CType(parentRow, LETTView.LETTTable.LETTRow), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST05View.LETTST05RowView) Then
                    ' A LETTST05 row view or row is also a valid parent. parentRelation goes
                    ' through unchanged in every branch.
                    Return New LETTST05View(CType(parentRow, LETTST05View.LETTST05RowView), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST05View.LETTST05Table.LETTST05Row) Then
                    Return New LETTST05View(CType(parentRow, LETTST05View.LETTST05Table.LETTST05Row), parentRelation)
                Else
                    ' Any other parent row type goes to the base factory. Supporting a new parent
                    ' kind needs both a constructor overload and a branch here.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            '***************************************************************************************
            '* Create a new row for the table
            '***************************************************************************************
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                ' New rows are the derived LETTST05Row and pass through InitRow before being
                ' returned. RowType below names the same class.
                Return Me.InitRow(New LETTST05View.LETTST05Table.LETTST05Row(Me))

            End Function


#Region "Proprieta' standard"

            '***************************************************************************************
            '* Identifica il tipo di Riga gestita dalla table
            '***************************************************************************************
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Must stay equal to the class NewRow creates.
                    Return GetType(LETTST05View.LETTST05Table.LETTST05Row)
                End Get
            End Property

#End Region

#Region "Classi di gestione"

            '***************************************************************************************
            '* Rappresenzataione della riga 
            '***************************************************************************************
            Public Class LETTST05Row
                Inherits LETTST05ViewBase.LETTST05Table.LETTST05Row

                ''' <summary>
                ''' Accepts only the derived table, so a LETTST05Row can be made only for a
                ''' LETTST05View.LETTST05Table or a subclass.
                ''' </summary>
                Public Sub New(ByVal table As LETTST05View.LETTST05Table)
                    MyBase.New(table)
                End Sub


            End Class

#End Region

        End Class

#End Region

#Region "Row"

        '***************************************************************************************
        '* Rappresentazione della riga
        '***************************************************************************************
        Public Class LETTST05RowView
            Inherits LETTST05ViewBase.LETTST05RowView

            ''' <summary>
            ''' Both arguments are this file's derived types. The view's NewRow is where the base
            ''' row gets cast before reaching here.
            ''' </summary>
            Public Sub New(ByVal container As LETTST05View, ByVal innerRow As LETTST05View.LETTST05Table.LETTST05Row)

                ' Richiama il costruttore base
                MyBase.New(container, innerRow)

            End Sub

        End Class

#End Region

#End Region

    End Class

#Region "LETTST05ST01"

    ''' <summary>
    ''' Typed view over LETTST05ST01, the child table that LETTST05Table.CreateChildTables builds
    ''' next to the base-library CITIDTable. Its dependent views hang from a LETTST05 row or row
    ''' view, not from a LETT one, or from its own rows or row views.
    ''' </summary>
    Public Class LETTST05ST01View
        Inherits LETTST05ST01ViewBase

#Region "Constructions"

        '***************************************************************************************
        '* Metodo creazione Modello Dati Principale, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal mt As LETTST05ST01View.LETTST05ST01Table)

            'Richiama il costruttore base
            MyBase.New(mt)

        End Sub


        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST05View.LETTST05RowView, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub

        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST05View.LETTST05Table.LETTST05Row, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub


        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST05ST01View.LETTST05ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub


        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST05ST01View.LETTST05ST01Table.LETTST05ST01Row, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub

#End Region


#Region "Proprieta Standard"

        '***************************************************************************************
        '* Si indica se la View puo' essere collegata ad una form grafica
        '***************************************************************************************
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                ' Always True, so a form may bind to this view.
                Return True

            End Get
        End Property

#End Region

#Region "Method"

        '***************************************************************************************
        '* Create a new view typed row
        '***************************************************************************************
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            ' innerRow has to be a LETTST05ST01Row. Any other row type makes CType raise
            ' InvalidCastException. Keep the created class in step with RowType.
            Return New LETTST05ST01View.LETTST05ST01RowView(Me, CType(innerRow, LETTST05ST01View.LETTST05ST01Table.LETTST05ST01Row))

        End Function

#End Region

#Region "Generic Property"

        '***************************************************************************************
        '* Identifica il tipo di Row gestito dalla Table
        '***************************************************************************************
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Must match the class NewRow builds.
                Return GetType(LETTST05ST01View.LETTST05ST01RowView)
            End Get
        End Property

#End Region


#Region "Classi Interne : LETTST05ST01"

#Region "Table"

        '***************************************************************************************
        '* Rappresentazione della classe Table Modello 
        '***************************************************************************************
        Public Class LETTST05ST01Table
            Inherits LETTST05ST01ViewBase.LETTST05ST01Table

            ''' <summary>
            ''' Protected, so callers outside the class must pass the parent LETTST05 table. Clone
            ''' is the user here.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            '***************************************************************************************
            '* Constuttore con la table padre
            '***************************************************************************************
            Public Sub New(ByVal parentTable As LETTST05View.LETTST05Table)

                ' Call the base constructor
                MyBase.New(parentTable)

            End Sub


            '***************************************************************************************
            '* Clona la table
            '***************************************************************************************
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' This class's empty constructor keeps the clone a LETTST05ST01Table rather than
                ' the base table type.
                Return Me.InitClone(New LETTST05ST01View.LETTST05ST01Table())

            End Function


            '***************************************************************************************
            '* Ricerca di una View specifica da utilizzare in rubrica 
            '* es.. Simuliamo la richiesta di una rubrica di record per il quale vogliamo avere il
            '* risultato del conteggio per provincia 
            '* Il Metodo Factory trova le View che corrisponono al nome di tabella per cui e' stato
            '* richiesto il conteggio e quindi e' possibile andare ad interrogare diversamente 
            '* ogni vista gestita.
            '***************************************************************************************
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

                ' Nothing is handled before the TypeOf tests, which are all False for it. The view
                ' then sits directly on this table and parentRelation is not used.
                If (parentRow Is Nothing) Then
                    Return New LETTST05ST01View(Me)
                ElseIf (TypeOf parentRow Is LETTST05View.LETTST05RowView) Then
                    ' The parent is a LETTST05 row view or row. The cast picks the matching
                    ' constructor overload.
                    Return New LETTST05ST01View(CType(parentRow, LETTST05View.LETTST05RowView), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST05View.LETTST05Table.LETTST05Row) Then
                    Return New LETTST05ST01View(CType(parentRow, LETTST05View.LETTST05Table.LETTST05Row), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST05ST01View.LETTST05ST01RowView) Then
                    ' A LETTST05ST01 row view or row is accepted as parent too.
                    Return New LETTST05ST01View(CType(parentRow, LETTST05ST01View.LETTST05ST01RowView), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST05ST01View.LETTST05ST01Table.LETTST05ST01Row) Then
                    Return New LETTST05ST01View(CType(parentRow, LETTST05ST01View.LETTST05ST01Table.LETTST05ST01Row), parentRelation)
                Else
                    ' Unknown parent row types fall back to the base factory. Adding a parent kind
                    ' takes a constructor overload and a branch here.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            '***************************************************************************************
            '* Create a new row for the table
            '***************************************************************************************
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                ' Created as the derived LETTST05ST01Row and passed through InitRow. RowType names
                ' the same class.
                Return Me.InitRow(New LETTST05ST01View.LETTST05ST01Table.LETTST05ST01Row(Me))

            End Function


#Region "Proprieta' standard"

            '***************************************************************************************
            '* Identifica il tipo di Riga gestita dalla table
            '***************************************************************************************
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Must stay equal to the class NewRow creates.
                    Return GetType(LETTST05ST01View.LETTST05ST01Table.LETTST05ST01Row)
                End Get
            End Property

#End Region

#Region "Classi di gestione"

            '***************************************************************************************
            '* Rappresenzataione della riga 
            '***************************************************************************************
            Public Class LETTST05ST01Row
                Inherits LETTST05ST01ViewBase.LETTST05ST01Table.LETTST05ST01Row

                ''' <summary>
                ''' Takes only the derived LETTST05ST01Table, so these rows cannot be made for
                ''' another table type.
                ''' </summary>
                Public Sub New(ByVal table As LETTST05ST01View.LETTST05ST01Table)
                    MyBase.New(table)
                End Sub


            End Class

#End Region

        End Class

#End Region

#Region "Row"

        '***************************************************************************************
        '* Rappresentazione della riga
        '***************************************************************************************
        Public Class LETTST05ST01RowView
            Inherits LETTST05ST01ViewBase.LETTST05ST01RowView

            ''' <summary>
            ''' container and innerRow are both this file's types. The view's NewRow performs the
            ''' cast from the base row.
            ''' </summary>
            Public Sub New(ByVal container As LETTST05ST01View, ByVal innerRow As LETTST05ST01View.LETTST05ST01Table.LETTST05ST01Row)

                ' Richiama il costruttore base
                MyBase.New(container, innerRow)

            End Sub

        End Class

#End Region

#End Region

    End Class

#End Region


End Namespace
