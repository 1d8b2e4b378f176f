' Defines the concrete BIBLST10 view, table, row and row-view types. It also adds one DateTime
' column, LEGALVALDAT, which the view registers against the BIBLST10ST01 child table. Every view
' constructor runs the base constructor and then registers that column with AddColumn, filtered on
' the LEGALID table's VALUEDB column against a fixed literal. As a result, a view built through
' any of the five constructors carries the column. The row view exposes the column as a typed
' property reached through its container view. AddCustomLoadedHandler adds loaded handlers for the
' BIBLST10ST01 and LEGALID tables.
Namespace PI.BIBL

    Public Class BIBLST10View
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST10View

        ''' <summary>
        ''' Assigned once in each constructor and read through BIBLST10ST01_LEGALVALDATColumn. Being
        ''' ReadOnly, it can only be set in a constructor.
        ''' </summary>
        Protected ReadOnly _BIBLST10ST01_LEGALVALDATColumn As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)


        ''' <summary>
        ''' Root view over the table. After the base constructor, AddColumn receives the child table
        ''' name, the column name, DateTime.MinValue and a ModelColumnFilter. That filter pairs
        ''' MyBase.Table's LEGALID VALUEDB column with the literal L007EP.
        ''' </summary>
        Public Sub New(ByVal mt As BIBLST10View.BIBLST10Table)
            ' The base constructor must run first, because the AddColumn call below reads
            ' MyBase.Table.
            MyBase.New(mt)
            'automatic columns in child tables
            Me._BIBLST10ST01_LEGALVALDATColumn = MyBase.AddColumn(Of System.DateTime)(
                "BIBLST10ST01",
                "LEGALVALDAT",
                System.DateTime.MinValue,
                New ObroFen.Data.ModelColumnFilter(MyBase.Table.Column("LEGALID", "VALUEDB"), CObj("L007EP"))
                )
        End Sub

        ''' <summary>
        ''' The same AddColumn call is repeated in all five constructors. A change to the table
        ''' name, column name or filter literal must be made in each of them, or views built from
        ''' some parent types would carry a different column.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
            'automatic columns in child tables
            Me._BIBLST10ST01_LEGALVALDATColumn = MyBase.AddColumn(Of System.DateTime)(
                "BIBLST10ST01",
                "LEGALVALDAT",
                System.DateTime.MinValue,
                New ObroFen.Data.ModelColumnFilter(MyBase.Table.Column("LEGALID", "VALUEDB"), CObj("L007EP"))
                )
        End Sub

        ''' <summary>
        ''' Parent given as a BIBLRow; the column is registered exactly as in the other
        ''' constructors.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
            'automatic columns in child tables
            Me._BIBLST10ST01_LEGALVALDATColumn = MyBase.AddColumn(Of System.DateTime)(
                "BIBLST10ST01",
                "LEGALVALDAT",
                System.DateTime.MinValue,
                New ObroFen.Data.ModelColumnFilter(MyBase.Table.Column("LEGALID", "VALUEDB"), CObj("L007EP"))
                )
        End Sub

        ''' <summary>
        ''' Parent given as a BIBLST10RowView; the column setup is identical.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLST10View.BIBLST10RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
            'automatic columns in child tables
            Me._BIBLST10ST01_LEGALVALDATColumn = MyBase.AddColumn(Of System.DateTime)(
                "BIBLST10ST01",
                "LEGALVALDAT",
                System.DateTime.MinValue,
                New ObroFen.Data.ModelColumnFilter(MyBase.Table.Column("LEGALID", "VALUEDB"), CObj("L007EP"))
                )
        End Sub

        ''' <summary>
        ''' Parent given as a BIBLST10Row; the column setup is identical.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLST10View.BIBLST10Table.BIBLST10Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
            'automatic columns in child tables
            Me._BIBLST10ST01_LEGALVALDATColumn = MyBase.AddColumn(Of System.DateTime)(
                "BIBLST10ST01",
                "LEGALVALDAT",
                System.DateTime.MinValue,
                New ObroFen.Data.ModelColumnFilter(MyBase.Table.Column("LEGALID", "VALUEDB"), CObj("L007EP"))
                )
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps the inner row in BIBLST10RowView with Me as container. That container is the
        ''' object the row view later casts to reach the LEGALVALDAT column.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BIBLST10RowView(Me, CType(innerRow, BIBLST10Table.BIBLST10Row))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BIBLST10View.BIBLST10RowView)
            End Get
        End Property

        ''' <summary>
        ''' Exposes the column handle so that BIBLST10RowView can reach it through its container.
        ''' </summary>
        Public ReadOnly Property BIBLST10ST01_LEGALVALDATColumn As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
            Get
                Return _BIBLST10ST01_LEGALVALDATColumn
            End Get
        End Property

        Public Class BIBLST10Table
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST10View.BIBLST10Table

            Protected Sub New()

            End Sub

            Public Sub New(ByVal parentTable As BIBLView.BIBLTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Passes a blank derived table to InitClone, so the clone is a BIBLST10Table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BIBLST10View.BIBLST10Table)
            End Function

            ''' <summary>
            ''' Creates this library's BIBLST10ST01Table, whose own CreateChildTables adds a
            ''' LEGALIDTable. It also creates the BaseTypes LEGALCODETable. Both take Me as parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim BIBLST10ST01Table As New BIBLST10ST01View.BIBLST10ST01Table(Me)
                Dim LEGALCODETable As New PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST10View.LEGALCODETable(Me)
            End Sub

            ''' <summary>
            ''' Dispatches on the runtime type of parentRow in the order written: Nothing gives a
            ''' root view, the four known row types use their matching constructors, and other types
            ''' go to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BIBLST10View(Me)
                ElseIf TypeOf parentRow Is BIBLView.BIBLRowView Then
                    Return New BIBLST10View(CType(parentRow, BIBLView.BIBLRowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLView.BIBLTable.BIBLRow Then
                    Return New BIBLST10View(CType(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST10View.BIBLST10RowView Then
                    Return New BIBLST10View(CType(parentRow, BIBLST10View.BIBLST10RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST10View.BIBLST10Table.BIBLST10Row Then
                    Return New BIBLST10View(CType(parentRow, BIBLST10View.BIBLST10Table.BIBLST10Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Returns the base InitRow result for a new BIBLST10Row created with Me as table.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return MyBase.InitRow(New BIBLST10View.BIBLST10Table.BIBLST10Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BIBLST10View.BIBLST10Table.BIBLST10Row)
                End Get
            End Property

            Public Class BIBLST10Row
                Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST10View.BIBLST10Table.BIBLST10Row

                Public Sub New(ByVal table As BIBLST10View.BIBLST10Table)
                    MyBase.New(table)

                End Sub

            End Class

        End Class

        Public Class BIBLST10RowView
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST10View.BIBLST10RowView


            Public Sub New(ByVal container As BIBLST10View, ByVal innerRow As BIBLST10View.BIBLST10Table.BIBLST10Row)
                MyBase.New(container, innerRow)

            End Sub


            ''' <summary>
            ''' Get and Set cast _container to BIBLST10View to fetch the column handle, then cast
            ''' that handle to the single-type ModelColumn(Of DateTime) that Get and Set take. If
            ''' _container is not a BIBLST10View, the CType throws.
            ''' </summary>
            <System.ComponentModel.DisplayName("LEGALVALDAT")>
            Public Property BIBLST10ST01_LEGALVALDAT As System.DateTime
                Get
                    Return Me.Get(CType(CType(_container, BIBLST10View).BIBLST10ST01_LEGALVALDATColumn, ObroFen.Data.Generic.ModelColumn(Of System.DateTime)))
                End Get
                Set(ByVal value As System.DateTime)
                    Me.Set(CType(CType(_container, BIBLST10View).BIBLST10ST01_LEGALVALDATColumn, ObroFen.Data.Generic.ModelColumn(Of System.DateTime)), value)
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Runs the base handlers first, then adds this view's loaded handlers for the child tables
        ''' looked up by name in Tables.Value and cast to ILoadable. The names BIBLST10ST01 and
        ''' LEGALID must match the table names used elsewhere in this file.
        ''' </summary>
        Protected Overrides Sub AddCustomLoadedHandler()
            MyBase.AddCustomLoadedHandler()
            ObroFen.Data.ModelView.AddLoadedHandler(Me, CType(Me.Tables.Value("BIBLST10ST01"), ObroFen.Interfaces.ILoadable))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, CType(Me.Tables.Value("LEGALID"), ObroFen.Interfaces.ILoadable))
        End Sub

    End Class

End Namespace
