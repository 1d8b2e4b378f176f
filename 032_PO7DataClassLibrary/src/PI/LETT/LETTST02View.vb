Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports LETTST02ViewBase = PO7DataClassLibrary.BaseTypes.PI.LETT.LETTST02View
Imports LETTST02ST01ViewBase = PO7DataClassLibrary.BaseTypes.PI.LETT.LETTST02ST01View


Namespace PI.LETT
    ''' <summary>
    ''' Typed view over the LETTST02 sub-table of a LETT record. Each override narrows a
    ''' base-library member to the classes nested below, so rows, row views and child views made by
    ''' the base machinery come back as these derived types. Every constructor only forwards to the
    ''' base. A dependent view may hang from a LETT row or row view, or from a LETTST02 row or row
    ''' view.
    ''' </summary>
    Public Class LETTST02View
        Inherits LETTST02ViewBase

#Region "Constructions"

        '***************************************************************************************
        '* Metodo creazione Modello Dati Principale, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal mt As LETTST02View.LETTST02Table)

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
        Public Sub New(ByVal parentRow As LETTST02View.LETTST02RowView, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub


        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST02View.LETTST02Table.LETTST02Row, ByVal relation As ObroFen.Data.ModelRelation)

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

            ' The inner row must be a LETTST02Row from this file. For any other row type, CType
            ' raises InvalidCastException. The class created here has to stay the one RowType
            ' names.
            Return New LETTST02View.LETTST02RowView(Me, CType(innerRow, LETTST02View.LETTST02Table.LETTST02Row))

        End Function

#End Region

#Region "Generic Property"

        '***************************************************************************************
        '* Identifica il tipo di Row gestito dalla Table
        '***************************************************************************************
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Must match the class NewRow builds. Otherwise code that goes by RowType would
                ' expect a different type from the rows it receives.
                Return GetType(LETTST02View.LETTST02RowView)
            End Get
        End Property

#End Region


#Region "Classi Interne : LETTST02"

#Region "Table"

        '***************************************************************************************
        '* Rappresentazione della classe Table Modello 
        '***************************************************************************************
        Public Class LETTST02Table
            Inherits LETTST02ViewBase.LETTST02Table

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

                ' Building the copy through this class's own empty constructor keeps the clone a
                ' LETTST02View.LETTST02Table instead of the base table type. The result of
                ' InitClone is what gets returned.
                Return Me.InitClone(New LETTST02View.LETTST02Table())

            End Function

            '***************************************************************************************
            '* Creazione delle tabelle figlie generabili tramite relazione
            '***************************************************************************************
            Protected Overrides Sub CreateChildTables()

                'Tabelle da relazione
                Dim tbST01 As New LETTST02ST01View.LETTST02ST01Table(Me)

                'Non ci sono figlie dirette presenti solo tramite una parent intermedia che
                'deve quindi utilizzare Il metodo Parent.CreateView
                Dim tbCLASSID As New PO7DataClassLibrary.BaseTypes.PI.LETT.LETTST02View.CLASSIDTable(Me)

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

                ' Tested first because every TypeOf test below is False for Nothing, and a missing
                ' parent would otherwise reach the base factory. With no parent row the view sits
                ' directly on this table and parentRelation is not used.
                If (parentRow Is Nothing) Then
                    Return New LETTST02View(Me)
                ElseIf (TypeOf parentRow Is LETTView.LETTRowView) Then
                    ' Each branch casts to the exact type it tested, so the constructor overload
                    ' for that kind of parent is chosen at compile time.
                    Return New LETTST02View(CType(parentRow, LETTView.LETTRowView), parentRelation)
                ElseIf (TypeOf parentRow Is LETTView.LETTTable.LETTRow) Then
                    ' A bare LETT table row is accepted as well as its row view.
                    Return New LETTST02View(CType(parentRow, LETTView.LETTTable.LETTRow), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST02View.LETTST02RowView) Then
                    ' A LETTST02 row view or row is also a valid parent. In every branch
                    ' parentRelation is passed on unchanged.
                    Return New LETTST02View(CType(parentRow, LETTST02View.LETTST02RowView), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST02View.LETTST02Table.LETTST02Row) Then
                    Return New LETTST02View(CType(parentRow, LETTST02View.LETTST02Table.LETTST02Row), parentRelation)
                Else
                    ' Any other parent row type goes to the base factory. A new kind of parent
                    ' needs both a constructor overload above and a branch here.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            '***************************************************************************************
            '* Create a new row for the table
            '***************************************************************************************
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                ' New rows are the derived LETTST02Row and pass through InitRow before being
                ' returned. RowType below names the same class.
                Return Me.InitRow(New LETTST02View.LETTST02Table.LETTST02Row(Me))

            End Function


#Region "Proprieta' standard"

            '***************************************************************************************
            '* Identifica il tipo di Riga gestita dalla table
            '***************************************************************************************
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Must stay equal to the class NewRow creates.
                    Return GetType(LETTST02View.LETTST02Table.LETTST02Row)
                End Get
            End Property

#End Region

#Region "Classi di gestione"

            '***************************************************************************************
            '* Rappresenzataione della riga 
            '***************************************************************************************
            Public Class LETTST02Row
                Inherits LETTST02ViewBase.LETTST02Table.LETTST02Row

                ''' <summary>
                ''' Typed on the derived table, so a LETTST02Row can only be made for a
                ''' LETTST02View.LETTST02Table or a subclass of it.
                ''' </summary>
                Public Sub New(ByVal table As LETTST02View.LETTST02Table)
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
        Public Class LETTST02RowView
            Inherits LETTST02ViewBase.LETTST02RowView

            ''' <summary>
            ''' Both arguments are this file's derived types. The view's NewRow is where a base row
            ''' gets cast before it reaches this constructor.
            ''' </summary>
            Public Sub New(ByVal container As LETTST02View, ByVal innerRow As LETTST02View.LETTST02Table.LETTST02Row)

                ' Richiama il costruttore base
                MyBase.New(container, innerRow)

            End Sub

        End Class

#End Region

#End Region

    End Class

#Region "LETTST02ST01"

    ''' <summary>
    ''' Typed view over LETTST02ST01, the child table that LETTST02Table.CreateChildTables builds.
    ''' Its dependent views hang from a LETTST02 row or row view, not from a LETT one, or from one
    ''' of its own rows or row views.
    ''' </summary>
    Public Class LETTST02ST01View
        Inherits LETTST02ST01ViewBase

#Region "Constructions"

        '***************************************************************************************
        '* Metodo creazione Modello Dati Principale, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal mt As LETTST02ST01View.LETTST02ST01Table)

            'Richiama il costruttore base
            MyBase.New(mt)

        End Sub


        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST02View.LETTST02RowView, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub

        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST02View.LETTST02Table.LETTST02Row, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub


        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST02ST01View.LETTST02ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub


        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST02ST01View.LETTST02ST01Table.LETTST02ST01Row, ByVal relation As ObroFen.Data.ModelRelation)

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

            ' innerRow has to be a LETTST02ST01Row. Any other row type makes CType raise
            ' InvalidCastException. Keep the created class in step with RowType.
            Return New LETTST02ST01View.LETTST02ST01RowView(Me, CType(innerRow, LETTST02ST01View.LETTST02ST01Table.LETTST02ST01Row))

        End Function

#End Region

#Region "Generic Property"

        '***************************************************************************************
        '* Identifica il tipo di Row gestito dalla Table
        '***************************************************************************************
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Must match the class NewRow builds.
                Return GetType(LETTST02ST01View.LETTST02ST01RowView)
            End Get
        End Property

#End Region


#Region "Classi Interne : LETTST02ST01"

#Region "Table"

        '***************************************************************************************
        '* Rappresentazione della classe Table Modello 
        '***************************************************************************************
        Public Class LETTST02ST01Table
            Inherits LETTST02ST01ViewBase.LETTST02ST01Table

            ''' <summary>
            ''' Protected, so callers outside the class must pass the parent LETTST02 table. Clone
            ''' is the user here.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            '***************************************************************************************
            '* Constuttore con la table padre
            '***************************************************************************************
            Public Sub New(ByVal parentTable As LETTST02View.LETTST02Table)

                ' Call the base constructor
                MyBase.New(parentTable)

            End Sub


            '***************************************************************************************
            '* Clona la table
            '***************************************************************************************
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' Using this class's empty constructor keeps the clone a LETTST02ST01Table rather
                ' than the base table type.
                Return Me.InitClone(New LETTST02ST01View.LETTST02ST01Table())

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

                ' Nothing must be handled before the TypeOf tests, which are all False for it. The
                ' view then sits directly on this table and parentRelation is not used.
                If (parentRow Is Nothing) Then
                    Return New LETTST02ST01View(Me)
                ElseIf (TypeOf parentRow Is LETTST02View.LETTST02RowView) Then
                    ' The parent is a LETTST02 row view or row. The cast picks the matching
                    ' constructor overload.
                    Return New LETTST02ST01View(CType(parentRow, LETTST02View.LETTST02RowView), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST02View.LETTST02Table.LETTST02Row) Then
                    Return New LETTST02ST01View(CType(parentRow, LETTST02View.LETTST02Table.LETTST02Row), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST02ST01View.LETTST02ST01RowView) Then
                    ' A LETTST02ST01 row view or row is accepted as parent too.
                    Return New LETTST02ST01View(CType(parentRow, LETTST02ST01View.LETTST02ST01RowView), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST02ST01View.LETTST02ST01Table.LETTST02ST01Row) Then
                    Return New LETTST02ST01View(CType(parentRow, LETTST02ST01View.LETTST02ST01Table.LETTST02ST01Row), parentRelation)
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

                ' Created as the derived LETTST02ST01Row and passed through InitRow. RowType names
                ' the same class.
                Return Me.InitRow(New LETTST02ST01View.LETTST02ST01Table.LETTST02ST01Row(Me))

            End Function


#Region "Proprieta' standard"

            '***************************************************************************************
            '* Identifica il tipo di Riga gestita dalla table
            '***************************************************************************************
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Must stay equal to the class NewRow creates.
                    Return GetType(LETTST02ST01View.LETTST02ST01Table.LETTST02ST01Row)
                End Get
            End Property

#End Region

#Region "Classi di gestione"

            '***************************************************************************************
            '* Rappresenzataione della riga 
            '***************************************************************************************
            Public Class LETTST02ST01Row
                Inherits LETTST02ST01ViewBase.LETTST02ST01Table.LETTST02ST01Row

                ''' <summary>
                ''' Takes only the derived LETTST02ST01Table, so rows of this class cannot be made
                ''' for another table type.
                ''' </summary>
                Public Sub New(ByVal table As LETTST02ST01View.LETTST02ST01Table)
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
        Public Class LETTST02ST01RowView
            Inherits LETTST02ST01ViewBase.LETTST02ST01RowView

            ''' <summary>
            ''' container and innerRow are both this file's types. The view's NewRow performs the
            ''' cast from the base row.
            ''' </summary>
            Public Sub New(ByVal container As LETTST02ST01View, ByVal innerRow As LETTST02ST01View.LETTST02ST01Table.LETTST02ST01Row)

                ' Richiama il costruttore base
                MyBase.New(container, innerRow)

            End Sub

        End Class

#End Region

#End Region

    End Class

#End Region


End Namespace
