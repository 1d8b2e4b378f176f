Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports LETTST03ViewBase = PO7DataClassLibrary.BaseTypes.PI.LETT.LETTST03View
Imports LETTST03ST01ViewBase = PO7DataClassLibrary.BaseTypes.PI.LETT.LETTST03ST01View


Namespace PI.LETT
    ''' <summary>
    ''' Typed view over the LETTST03 sub-table of a LETT record. The overrides narrow base-library
    ''' members to the nested classes below, so the base machinery hands back these derived rows,
    ''' row views and child views. Constructors only forward to the base. A dependent view may hang
    ''' from a LETT row or row view, or from a LETTST03 row or row view.
    ''' </summary>
    Public Class LETTST03View
        Inherits LETTST03ViewBase

#Region "Constructions"

        '***************************************************************************************
        '* Metodo creazione Modello Dati Principale, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal mt As LETTST03View.LETTST03Table)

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
        Public Sub New(ByVal parentRow As LETTST03View.LETTST03RowView, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub


        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST03View.LETTST03Table.LETTST03Row, ByVal relation As ObroFen.Data.ModelRelation)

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

            ' The inner row must be a LETTST03Row from this file. CType raises
            ' InvalidCastException for any other row type. The class created here has to match
            ' RowType.
            Return New LETTST03View.LETTST03RowView(Me, CType(innerRow, LETTST03View.LETTST03Table.LETTST03Row))

        End Function

#End Region

#Region "Generic Property"

        '***************************************************************************************
        '* Identifica il tipo di Row gestito dalla Table
        '***************************************************************************************
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Must name the same class NewRow builds. Code relying on RowType would otherwise
                ' expect a type the rows do not have.
                Return GetType(LETTST03View.LETTST03RowView)
            End Get
        End Property

#End Region


#Region "Classi Interne : LETTST03"

#Region "Table"

        '***************************************************************************************
        '* Rappresentazione della classe Table Modello 
        '***************************************************************************************
        Public Class LETTST03Table
            Inherits LETTST03ViewBase.LETTST03Table

            ''' <summary>
            ''' Protected and parameterless, so outside code must give the parent LETT table. Inside
            ''' the class only Clone calls it.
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

                ' The copy is made through this class's own empty constructor, so it stays a
                ' LETTST03View.LETTST03Table instead of the base table type. InitClone's result is
                ' returned.
                Return Me.InitClone(New LETTST03View.LETTST03Table())

            End Function

            '***************************************************************************************
            '* Creazione delle tabelle figlie generabili tramite relazione
            '***************************************************************************************
            Protected Overrides Sub CreateChildTables()

                'Tabelle da relazione
                Dim tbST01 As New LETTST03ST01View.LETTST03ST01Table(Me)

                'Non ci sono figlie dirette ma la tables ha delle tabelle Foglie figlie di nua Node intermedia
                Dim tbNODE As New PO7DataClassLibrary.BaseTypes.PI.LETT.LETTST03View.PERSIDTable(Me)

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

                ' Must come before the TypeOf tests, which are all False for Nothing and would
                ' send it to the base factory. Without a parent row the view works on this table
                ' alone and parentRelation is not used.
                If (parentRow Is Nothing) Then
                    Return New LETTST03View(Me)
                ElseIf (TypeOf parentRow Is LETTView.LETTRowView) Then
                    ' Every branch casts to the type it just tested, so the overload for that
                    ' parent kind is fixed at compile time.
                    Return New LETTST03View(CType(parentRow, LETTView.LETTRowView), parentRelation)
                ElseIf (TypeOf parentRow Is LETTView.LETTTable.LETTRow) Then
                    ' A bare LETT table row works as well as its row view.
                    Return New LETTST03View(CType(parentRow, LETTView.LETTTable.LETTRow), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST03View.LETTST03RowView) Then
                    ' A LETTST03 row view or row is also accepted as parent. parentRelation goes
                    ' through unchanged in each branch.
                    Return New LETTST03View(CType(parentRow, LETTST03View.LETTST03RowView), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST03View.LETTST03Table.LETTST03Row) Then
                    Return New LETTST03View(CType(parentRow, LETTST03View.LETTST03Table.LETTST03Row), parentRelation)
                Else
                    ' All other parent row types go to the base factory. Supporting another parent
                    ' kind needs a constructor overload and a branch here.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            '***************************************************************************************
            '* Create a new row for the table
            '***************************************************************************************
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                ' Rows are created as the derived LETTST03Row and passed through InitRow before
                ' being returned. RowType below names the same class.
                Return Me.InitRow(New LETTST03View.LETTST03Table.LETTST03Row(Me))

            End Function


#Region "Proprieta' standard"

            '***************************************************************************************
            '* Identifica il tipo di Riga gestita dalla table
            '***************************************************************************************
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Must stay equal to the class NewRow creates.
                    Return GetType(LETTST03View.LETTST03Table.LETTST03Row)
                End Get
            End Property

#End Region

#Region "Classi di gestione"

            '***************************************************************************************
            '* Rappresenzataione della riga 
            '***************************************************************************************
            Public Class LETTST03Row
                Inherits LETTST03ViewBase.LETTST03Table.LETTST03Row

                ''' <summary>
                ''' Accepts only the derived table, so a LETTST03Row can be built only for a
                ''' LETTST03View.LETTST03Table or a subclass.
                ''' </summary>
                Public Sub New(ByVal table As LETTST03View.LETTST03Table)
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
        Public Class LETTST03RowView
            Inherits LETTST03ViewBase.LETTST03RowView

            ''' <summary>
            ''' Both arguments use this file's derived types. The view's NewRow does the cast from
            ''' the base row before calling here.
            ''' </summary>
            Public Sub New(ByVal container As LETTST03View, ByVal innerRow As LETTST03View.LETTST03Table.LETTST03Row)

                ' Richiama il costruttore base
                MyBase.New(container, innerRow)

            End Sub

        End Class

#End Region

#End Region

    End Class

#Region "LETTST03ST01"

    ''' <summary>
    ''' Typed view over LETTST03ST01, the child table that LETTST03Table.CreateChildTables builds
    ''' next to the base-library PERSIDTable. Its dependent views hang from a LETTST03 row or row
    ''' view, not a LETT one, or from its own rows or row views.
    ''' </summary>
    Public Class LETTST03ST01View
        Inherits LETTST03ST01ViewBase

#Region "Constructions"

        '***************************************************************************************
        '* Metodo creazione Modello Dati Principale, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal mt As LETTST03ST01View.LETTST03ST01Table)

            'Richiama il costruttore base
            MyBase.New(mt)

        End Sub


        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST03View.LETTST03RowView, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub

        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST03View.LETTST03Table.LETTST03Row, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub


        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST03ST01View.LETTST03ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub


        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST03ST01View.LETTST03ST01Table.LETTST03ST01Row, ByVal relation As ObroFen.Data.ModelRelation)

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

            ' innerRow has to be a LETTST03ST01Row. Other row types make CType raise
            ' InvalidCastException. Keep the created class in step with RowType.
            Return New LETTST03ST01View.LETTST03ST01RowView(Me, CType(innerRow, LETTST03ST01View.LETTST03ST01Table.LETTST03ST01Row))

        End Function

#End Region

#Region "Generic Property"

        '***************************************************************************************
        '* Identifica il tipo di Row gestito dalla Table
        '***************************************************************************************
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Must match the class NewRow builds.
                Return GetType(LETTST03ST01View.LETTST03ST01RowView)
            End Get
        End Property

#End Region


#Region "Classi Interne : LETTST03ST01"

#Region "Table"

        '***************************************************************************************
        '* Rappresentazione della classe Table Modello 
        '***************************************************************************************
        Public Class LETTST03ST01Table
            Inherits LETTST03ST01ViewBase.LETTST03ST01Table

            ''' <summary>
            ''' Protected, so outside callers must pass the parent LETTST03 table. Clone is the user
            ''' here.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            '***************************************************************************************
            '* Constuttore con la table padre
            '***************************************************************************************
            Public Sub New(ByVal parentTable As LETTST03View.LETTST03Table)

                ' Call the base constructor
                MyBase.New(parentTable)

            End Sub


            '***************************************************************************************
            '* Clona la table
            '***************************************************************************************
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' This class's empty constructor keeps the clone a LETTST03ST01Table instead of
                ' the base table type.
                Return Me.InitClone(New LETTST03ST01View.LETTST03ST01Table())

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

                ' Handled before the TypeOf tests because they are all False for Nothing. The view
                ' then sits directly on this table and parentRelation is not used.
                If (parentRow Is Nothing) Then
                    Return New LETTST03ST01View(Me)
                ElseIf (TypeOf parentRow Is LETTST03View.LETTST03RowView) Then
                    ' The parent is a LETTST03 row view or row. The cast selects the matching
                    ' constructor overload.
                    Return New LETTST03ST01View(CType(parentRow, LETTST03View.LETTST03RowView), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST03View.LETTST03Table.LETTST03Row) Then
                    Return New LETTST03ST01View(CType(parentRow, LETTST03View.LETTST03Table.LETTST03Row), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST03ST01View.LETTST03ST01RowView) Then
                    ' A LETTST03ST01 row view or row is also accepted as parent.
                    Return New LETTST03ST01View(CType(parentRow, LETTST03ST01View.LETTST03ST01RowView), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST03ST01View.LETTST03ST01Table.LETTST03ST01Row) Then
                    Return New LETTST03ST01View(CType(parentRow, LETTST03ST01View.LETTST03ST01Table.LETTST03ST01Row), parentRelation)
                Else
                    ' Unknown parent row types fall back to the base factory. A new parent kind
                    ' needs a constructor overload and a branch here.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            '***************************************************************************************
            '* Create a new row for the table
            '***************************************************************************************
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                ' Created as the derived LETTST03ST01Row and passed through InitRow. RowType names
                ' the same class.
                Return Me.InitRow(New LETTST03ST01View.LETTST03ST01Table.LETTST03ST01Row(Me))

            End Function


#Region "Proprieta' standard"

            '***************************************************************************************
            '* Identifica il tipo di Riga gestita dalla table
            '***************************************************************************************
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Must stay equal to the class NewRow creates.
                    Return GetType(LETTST03ST01View.LETTST03ST01Table.LETTST03ST01Row)
                End Get
            End Property

#End Region

#Region "Classi di gestione"

            '***************************************************************************************
            '* Rappresenzataione della riga 
            '***************************************************************************************
            Public Class LETTST03ST01Row
                Inherits LETTST03ST01ViewBase.LETTST03ST01Table.LETTST03ST01Row

                ''' <summary>
                ''' Takes only the derived LETTST03ST01Table, so these rows cannot be made for
                ''' another table type.
                ''' </summary>
                Public Sub New(ByVal table As LETTST03ST01View.LETTST03ST01Table)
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
        Public Class LETTST03ST01RowView
            Inherits LETTST03ST01ViewBase.LETTST03ST01RowView

            ''' <summary>
            ''' container and innerRow are this file's types. The cast from the base row happens in
            ''' the view's NewRow.
            ''' </summary>
            Public Sub New(ByVal container As LETTST03ST01View, ByVal innerRow As LETTST03ST01View.LETTST03ST01Table.LETTST03ST01Row)

                ' Richiama il costruttore base
                MyBase.New(container, innerRow)

            End Sub

        End Class

#End Region

#End Region

    End Class

#End Region


End Namespace
