'''<summary>
'''This namespace contains the Database-aware ModelClasses
'''</summary>

Namespace PM.DECI

#Region "DECIView class "

    ''' <summary>
    ''' Top-level typed view of the decision-case document. Unlike its sub-views, it always covers a
    ''' whole DECITable, built from the document or passed in.
    ''' </summary>
    Public Class DECIView
        Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIView
#Region "Constructors"

        Public Sub New(ByVal document As DECIDocument)

            ' Each call builds a new DECITable, so two views created from the same document do not
            ' share a table.
            Me.New(New DECITable(document))
        End Sub

        Public Sub New(ByVal mt As DECITable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' These are row-based constructors. DECITable.CreateView never calls them and always
        ''' returns a view over the whole table.
        ''' </summary>
        Public Sub New(ByVal parentRow As DECIView.DECIRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DECIView.DECITable.DECIRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region

        '''<summary>
        ''' Befindet sich diese DB-Tabelle nicht im GUI-Modell (Feld "ie.strname" in table "infoelement"
        ''' kommt in den Werten innerhalb der Tabelle nicht vor), so wird jede Zeile per Konstruktoraufruf
        ''' als nicht GUI-kompatibel markiert
        '''</summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                ' This always returns True, so the non-GUI case in the summary does not arise for
                ' this view.
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            ' The cast throws InvalidCastException unless innerRow is a DECIRow, which is the type
            ' DECITable.NewRow creates.
            Return New DECIRowView(Me, CType(innerRow, DECITable.DECIRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type

            Get
                ' This must match the type that NewRow(innerRow) returns.
                Return GetType(DECIRowView)
            End Get

        End Property

#Region "DECITable class"

        '''<summary>
        '''Represents the strongly typed datatable.
        ''' </summary>

        Public Class DECITable
            Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIView.DECITable

            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' The public constructor needs the owning document. The protected parameterless one
            ''' above serves Clone.
            ''' </summary>
            Public Sub New(ByVal document As DECIDocument)
                MyBase.New(document)
            End Sub

            '''<summary>
            ''' Clone table
            '''</summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' The clone is built through the parameterless constructor, so it gets no document
                ' through this call. It is a DECITable, so the typed overrides survive.
                Return MyBase.InitClone(New DECITable())
            End Function

            '''<summary>
            ''' Hier werden die Referenzen zu zwischen dieser und allen anderen
            ''' Views verzeigert, die als Child mit dieser verbunden sind
            '''</summary>
            Protected Overrides Sub CreateChildTables()


                ' Every table below is created with Me as its parent table. The four DECIST tables
                ' and the USERDATZUIDBER and USERDATAENIDBER tables are direct children, and the
                ' last four are relation tables.
                Dim userdatzuidberTable As DECIView.USERDATZUIDBERTable
                Dim userdataenidberTable As DECIView.USERDATAENIDBERTable
                Dim ptmgidTable As PO7DataClassLibrary.BaseTypes.PM.DECI.DECIView.PTMGIDTable
                Dim ptvlidTable As PO7DataClassLibrary.BaseTypes.PM.DECI.DECIView.PTVLIDTable
                Dim decisionTable As PO7DataClassLibrary.BaseTypes.PM.DECI.DECIView.DECISIONTable
                Dim caserefTable As PO7DataClassLibrary.BaseTypes.PM.DECI.DECIView.CASEREFTable
                Dim DECIST01Table As DECIST01View.DECIST01Table
                Dim DECIST02Table As DECIST02View.DECIST02Table
                Dim DECIST03Table As DECIST03View.DECIST03Table
                Dim DECIST04Table As DECIST04View.DECIST04Table

                ' Child view and copied immediatly child tables
                DECIST04Table = New DECIST04View.DECIST04Table(Me)
                DECIST01Table = New DECIST01View.DECIST01Table(Me)
                DECIST03Table = New DECIST03View.DECIST03Table(Me)
                DECIST02Table = New DECIST02View.DECIST02Table(Me)
                userdatzuidberTable = New DECIView.USERDATZUIDBERTable(Me)
                userdataenidberTable = New DECIView.USERDATAENIDBERTable(Me)

                ' Child view and copied relation views (not immediatly dbchildview)
                ptmgidTable = New PO7DataClassLibrary.BaseTypes.PM.DECI.DECIView.PTMGIDTable(Me)
                ptvlidTable = New PO7DataClassLibrary.BaseTypes.PM.DECI.DECIView.PTVLIDTable(Me)
                decisionTable = New PO7DataClassLibrary.BaseTypes.PM.DECI.DECIView.DECISIONTable(Me)
                caserefTable = New PO7DataClassLibrary.BaseTypes.PM.DECI.DECIView.CASEREFTable(Me)
            End Sub

            '''<summary>
            ''' CreateView is invoked for initializing view members
            ''' Default implementation returns a new instance of
            ''' the view class specific to the table. Overwrite if
            ''' new view is generated for specific parent relations.
            '''</summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

                ' This ignores parentRelation and parentRow, so a DECI view always covers the
                ' whole table whatever parent is passed.
                Return New DECIView(Me)
            End Function

            ''' <summary>
            ''' NewRow must be overwritten to define the DBRowView specific to the View
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                ' DECIView.NewRow(innerRow) casts to the typed DECIRow, so returning any other
                ' type breaks that cast.
                Return MyBase.InitRow(New DECIView.DECITable.DECIRow(Me))
            End Function

            '''<summary>
            ''' Property RowType is invoked from TypedView if no Modelrow of the correct type
            ''' is passed to the view row
            ''' Default implementation returns generic view.
            ''' Overwrite if a new view with a typed row is desired
            '''</summary>
            Public Overrides ReadOnly Property RowType As System.Type

                Get
                    ' This must name the type that NewRow() creates.
                    Return GetType(DECIView.DECITable.DECIRow)
                End Get

            End Property

#Region "DECIRow class"

            Public Class DECIRow
                Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIView.DECITable.DECIRow

                Public Sub New(ByVal table As DECIView.DECITable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region

        End Class

#End Region

#Region "DECIRowView class"

        Public Class DECIRowView
            Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIView.DECIRowView

            Public Sub New(ByVal container As DECIView, ByVal innerRow As DECIView.DECITable.DECIRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region

    End Class

#End Region

    ''' <summary>
    ''' Sub-view under DECI. It can be bound to a DECI parent row, or to a row of its own type for a
    ''' relation from DECIST01 to itself. In each case the parent can be given as a row view or as a
    ''' bare row.
    ''' </summary>
    Public Class DECIST01View
        Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST01View

#Region "Constructors"

        Public Sub New(ByVal mt As DECIST01Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As DECIView.DECIRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DECIView.DECITable.DECIRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DECIST01View.DECIST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DECIST01View.DECIST01Table.DECIST01Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region

        '''<summary>
        ''' Befindet sich diese DB-Tabelle nicht im GUI-Modell (Feld "ie.strname" in table "infoelement"
        ''' kommt in den Werten innerhalb der Tabelle nicht vor), so wird jede Zeile per Konstruktoraufruf
        ''' als nicht GUI-kompatibel markiert
        '''</summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                ' This always returns True for this view.
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            ' The cast throws InvalidCastException unless innerRow is a DECIST01Row.
            Return New DECIST01RowView(Me, CType(innerRow, DECIST01Table.DECIST01Row))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type

            Get
                Return GetType(DECIST01RowView)
            End Get

        End Property

#Region "DECIST01Table class"

        '''<summary>
        '''Represents the strongly typed datatable.
        ''' </summary>

        Public Class DECIST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST01View.DECIST01Table

            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Only a DECITable can be passed as the parent table, which places DECIST01 directly
            ''' under DECI.
            ''' </summary>
            Public Sub New(ByVal parentTable As DECIView.DECITable)
                MyBase.New(parentTable)
            End Sub

            '''<summary>
            ''' Clone table
            '''</summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' A fresh DECIST01Table goes to InitClone so the clone keeps the typed overrides.
                ' It receives no parent table through this call.
                Return MyBase.InitClone(New DECIST01Table())
            End Function

            '''<summary>
            ''' Hier werden die Referenzen zu zwischen dieser und allen anderen
            ''' Views verzeigert, die als Child mit dieser verbunden sind
            '''</summary>
            Protected Overrides Sub CreateChildTables()

                ' ADRSFUNCTIONTable and ADRSIDTable take this table as their parent, one level
                ' below DECIST01.
                Dim adrstyp1Table As ADRSFUNCTIONTable
                Dim adrs_idTable As ADRSIDTable

                ' Child view and copied immediatly child tables
                adrstyp1Table = New ADRSFUNCTIONTable(Me)
                adrs_idTable = New ADRSIDTable(Me)

            End Sub

            '''<summary>
            ''' CreateView is invoked for initializing view members
            ''' Default implementation returns a new instance of
            ''' the view class specific to the table. Overwrite if
            ''' new view is generated for specific parent relations.
            '''</summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

                ' A missing parent gives a view over the whole table. DECI parents and own-type
                ' parents get a relation-bound view, and any other parent type goes to the base
                ' CreateView.
                If parentRow Is Nothing Then
                    Return New DECIST01View(Me)
                ElseIf TypeOf parentRow Is DECIView.DECIRowView Then
                    Return New DECIST01View(CType(parentRow, DECIView.DECIRowView), parentRelation)
                ElseIf TypeOf parentRow Is DECIView.DECITable.DECIRow Then
                    Return New DECIST01View(CType(parentRow, DECIView.DECITable.DECIRow), parentRelation)
                ElseIf TypeOf parentRow Is DECIST01View.DECIST01RowView Then
                    Return New DECIST01View(CType(parentRow, DECIST01View.DECIST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is DECIST01View.DECIST01Table.DECIST01Row Then
                    Return New DECIST01View(CType(parentRow, DECIST01View.DECIST01Table.DECIST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' NewRow must be overwritten to define the DBRowView specific to the View
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                ' Creates the typed row that DECIST01View.NewRow(innerRow) casts to.
                Return MyBase.InitRow(New DECIST01View.DECIST01Table.DECIST01Row(Me))
            End Function

            '''<summary>
            ''' Property RowType is invoked from TypedView if no Modelrow of the correct type
            ''' is passed to the view row
            ''' Default implementation returns generic view.
            ''' Overwrite if a new view with a typed row is desired
            '''</summary>
            Public Overrides ReadOnly Property RowType As System.Type

                Get
                    Return GetType(DECIST01View.DECIST01Table.DECIST01Row)
                End Get

            End Property

#Region "DECIST01Row class"

            Public Class DECIST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST01View.DECIST01Table.DECIST01Row

                Public Sub New(ByVal table As DECIST01View.DECIST01Table)
                    MyBase.New(table)
                End Sub

            End Class

#End Region

        End Class

#End Region

#Region "DECIST01RowView class"

        Public Class DECIST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST01View.DECIST01RowView

            Public Sub New(ByVal container As DECIST01View, ByVal innerRow As DECIST01View.DECIST01Table.DECIST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Sub-view under DECI, with the same binding rules as DECIST01View.
    ''' </summary>
    Public Class DECIST02View
        Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST02View

#Region "Constructors"

        Public Sub New(ByVal mt As DECIST02Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As DECIView.DECIRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DECIView.DECITable.DECIRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DECIST02View.DECIST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DECIST02View.DECIST02Table.DECIST02Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region

        '''<summary>
        ''' Befindet sich diese DB-Tabelle nicht im GUI-Modell (Feld "ie.strname" in table "infoelement"
        ''' kommt in den Werten innerhalb der Tabelle nicht vor), so wird jede Zeile per Konstruktoraufruf
        ''' als nicht GUI-kompatibel markiert
        '''</summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            ' The cast throws InvalidCastException unless innerRow is a DECIST02Row.
            Return New DECIST02RowView(Me, CType(innerRow, DECIST02Table.DECIST02Row))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type

            Get
                Return GetType(DECIST02RowView)
            End Get

        End Property

#Region "DECIST02Table class"

        '''<summary>
        '''Represents the strongly typed datatable.
        ''' </summary>

        Public Class DECIST02Table
            Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST02View.DECIST02Table

            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Only a DECITable can be the parent table.
            ''' </summary>
            Public Sub New(ByVal parentTable As DECIView.DECITable)
                MyBase.New(parentTable)
            End Sub

            '''<summary>
            ''' Clone table
            '''</summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' The clone is a DECIST02Table built without a parent table, so the typed
                ' overrides carry over.
                Return MyBase.InitClone(New DECIST02Table())
            End Function

            '''<summary>
            ''' Hier werden die Referenzen zu zwischen dieser und allen anderen
            ''' Views verzeigert, die als Child mit dieser verbunden sind
            '''</summary>
            Protected Overrides Sub CreateChildTables()

                ' DECIST02 has its own child DECIST02ST01 plus QUESTIONTable and ANSWERIDBERTable,
                ' so DECIST02ST01 sits two levels below DECI.
                Dim DECIST02ST01Table As DECIST02ST01View.DECIST02ST01Table
                Dim questionTable As QUESTIONTable
                Dim answeridTable As ANSWERIDBERTable

                ' Child view and copied immediatly child tables
                DECIST02ST01Table = New DECIST02ST01View.DECIST02ST01Table(Me)
                questionTable = New QUESTIONTable(Me)
                answeridTable = New ANSWERIDBERTable(Me)

            End Sub

            '''<summary>
            ''' CreateView is invoked for initializing view members
            ''' Default implementation returns a new instance of
            ''' the view class specific to the table. Overwrite if
            ''' new view is generated for specific parent relations.
            '''</summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

                ' Same dispatch as in DECIST01Table. A missing parent gives the whole table, and
                ' unmatched parent types reach the base CreateView.
                If parentRow Is Nothing Then
                    Return New DECIST02View(Me)
                ElseIf TypeOf parentRow Is DECIView.DECIRowView Then
                    Return New DECIST02View(CType(parentRow, DECIView.DECIRowView), parentRelation)
                ElseIf TypeOf parentRow Is DECIView.DECITable.DECIRow Then
                    Return New DECIST02View(CType(parentRow, DECIView.DECITable.DECIRow), parentRelation)
                ElseIf TypeOf parentRow Is DECIST02View.DECIST02RowView Then
                    Return New DECIST02View(CType(parentRow, DECIST02View.DECIST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is DECIST02View.DECIST02Table.DECIST02Row Then
                    Return New DECIST02View(CType(parentRow, DECIST02View.DECIST02Table.DECIST02Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' NewRow must be overwritten to define the DBRowView specific to the View
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                ' Builds the typed row that DECIST02View.NewRow(innerRow) casts to.
                Return MyBase.InitRow(New DECIST02View.DECIST02Table.DECIST02Row(Me))
            End Function

            '''<summary>
            ''' Property RowType is invoked from TypedView if no Modelrow of the correct type
            ''' is passed to the view row
            ''' Default implementation returns generic view.
            ''' Overwrite if a new view with a typed row is desired
            '''</summary>
            Public Overrides ReadOnly Property RowType As System.Type

                Get
                    Return GetType(DECIST02View.DECIST02Table.DECIST02Row)
                End Get

            End Property

#Region "DECIST02Row class"

            Public Class DECIST02Row
                Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST02View.DECIST02Table.DECIST02Row

                Public Sub New(ByVal table As DECIST02View.DECIST02Table)
                    MyBase.New(table)
                End Sub

            End Class

#End Region

        End Class

#End Region

#Region "DECIST02RowView class"

        Public Class DECIST02RowView
            Inherits PO7DataClassLibrary.BaseTypes.PM.DECI.DECIST02View.DECIST02RowView

            Public Sub New(ByVal container As DECIST02View, ByVal innerRow As DECIST02View.DECIST02Table.DECIST02Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region

    End Class


End Namespace
