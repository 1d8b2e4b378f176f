Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports LETTST04ViewBase = PO7DataClassLibrary.BaseTypes.PI.LETT.LETTST04View


Namespace PI.LETT
    ''' <summary>
    ''' Typed view over the LETTST04 sub-table of a LETT record. The overrides narrow base-library
    ''' members to the nested classes below, so the base machinery returns these derived types.
    ''' Unlike the other sub-tables, this table does not override CreateChildTables, so the base
    ''' class behaviour applies. Dependent views may hang from a LETT row or row view, or from a
    ''' LETTST04 row or row view.
    ''' </summary>
    Public Class LETTST04View
        Inherits LETTST04ViewBase

#Region "Constructions"

        '***************************************************************************************
        '* Metodo creazione Modello Dati Principale, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal mt As LETTST04View.LETTST04Table)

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
        Public Sub New(ByVal parentRow As LETTST04View.LETTST04RowView, ByVal relation As ObroFen.Data.ModelRelation)

            'Richiama il costruttore base
            MyBase.New(parentRow, relation)

        End Sub


        '***************************************************************************************
        '* Construttore Viste Dipendenti con una relazione, aggancia metodi gestione
        '* Controlli automatici e assegna nome class per creazione annotation
        '***************************************************************************************
        Public Sub New(ByVal parentRow As LETTST04View.LETTST04Table.LETTST04Row, ByVal relation As ObroFen.Data.ModelRelation)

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

            ' The inner row must be a LETTST04Row. CType raises InvalidCastException for any other
            ' row type. Keep the created class equal to the one RowType names.
            Return New LETTST04View.LETTST04RowView(Me, CType(innerRow, LETTST04View.LETTST04Table.LETTST04Row))

        End Function

#End Region

#Region "Generic Property"

        '***************************************************************************************
        '* Identifica il tipo di Row gestito dalla Table
        '***************************************************************************************
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Must match the class NewRow builds. Code relying on RowType would otherwise
                ' expect a type the rows do not have.
                Return GetType(LETTST04View.LETTST04RowView)
            End Get
        End Property

#End Region


#Region "Classi Interne : LETTST04"

#Region "Table"

        '***************************************************************************************
        '* Rappresentazione della classe Table Modello 
        '***************************************************************************************
        Public Class LETTST04Table
            Inherits LETTST04ViewBase.LETTST04Table

            ''' <summary>
            ''' Protected and parameterless, so outside code has to pass the parent LETT table. Only
            ''' Clone uses it here.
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

                ' Cloning through this class's own empty constructor keeps the copy a
                ' LETTST04View.LETTST04Table rather than the base table type.
                Return Me.InitClone(New LETTST04View.LETTST04Table())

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

                ' Must precede the TypeOf tests, which are all False for Nothing. With no parent
                ' row the view stands on this table alone and parentRelation is not used.
                If (parentRow Is Nothing) Then
                    Return New LETTST04View(Me)
                ElseIf (TypeOf parentRow Is LETTView.LETTRowView) Then
                    ' Each branch casts to the type it tested, so the overload for that parent
                    ' kind is picked at compile time.
                    Return New LETTST04View(CType(parentRow, LETTView.LETTRowView), parentRelation)
                ElseIf (TypeOf parentRow Is LETTView.LETTTable.LETTRow) Then
                    Return New LETTST04View(CType(parentRow, LETTView.LETTTable.LETTRow), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST04View.LETTST04RowView) Then
                    ' A LETTST04 row view or row is accepted as parent as well. parentRelation is
                    ' passed through unchanged.
                    Return New LETTST04View(CType(parentRow, LETTST04View.LETTST04RowView), parentRelation)
                ElseIf (TypeOf parentRow Is LETTST04View.LETTST04Table.LETTST04Row) Then
                    Return New LETTST04View(CType(parentRow, LETTST04View.LETTST04Table.LETTST04Row), parentRelation)
                Else
                    ' Any other parent row type goes to the base factory. A new parent kind needs
                    ' a constructor overload and a branch here.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            '***************************************************************************************
            '* Create a new row for the table
            '***************************************************************************************
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                ' Rows are made as the derived LETTST04Row and pass through InitRow before being
                ' returned. RowType names the same class.
                Return Me.InitRow(New LETTST04View.LETTST04Table.LETTST04Row(Me))

            End Function


#Region "Proprieta' standard"

            '***************************************************************************************
            '* Identifica il tipo di Riga gestita dalla table
            '***************************************************************************************
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' Must stay equal to the class NewRow creates.
                    Return GetType(LETTST04View.LETTST04Table.LETTST04Row)
                End Get
            End Property

#End Region

#Region "Classi di gestione"

            '***************************************************************************************
            '* Rappresenzataione della riga 
            '***************************************************************************************
            Public Class LETTST04Row
                Inherits LETTST04ViewBase.LETTST04Table.LETTST04Row

                ''' <summary>
                ''' Typed on the derived table, so a LETTST04Row can only be built for a
                ''' LETTST04View.LETTST04Table or a subclass.
                ''' </summary>
                Public Sub New(ByVal table As LETTST04View.LETTST04Table)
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
        Public Class LETTST04RowView
            Inherits LETTST04ViewBase.LETTST04RowView

            ''' <summary>
            ''' Both arguments are derived types from this file. The view's NewRow casts the base
            ''' row before calling here.
            ''' </summary>
            Public Sub New(ByVal container As LETTST04View, ByVal innerRow As LETTST04View.LETTST04Table.LETTST04Row)

                ' Richiama il costruttore base
                MyBase.New(container, innerRow)

            End Sub

        End Class

#End Region

#End Region

    End Class

End Namespace
