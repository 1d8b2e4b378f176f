' Defines a typed data model with a master table of eight string columns and a detail table of ID
' and description pairs, plus a view layer that shows the master columns under prefixed names.
' When the master table is built from a WIDGETIDView parent table, it first adds its columns, then
' builds the detail table, then links its own ¤RowIdentifier to the detail table's
' ¤ParentRowIdentifier. In CreateColumns, the view looks up the master table by name in its table
' set and wraps each table column in a ModelColumn(Of String, String). The row-view properties
' read and write through those wrappers. Rows and row views reach their columns by casting their
' container back to the owning table or view type.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.DASB
'*****************************************************************************Master Table WIDGETID_VALUEST01 ****************************************************
    Partial Public Class WIDGETID_VALUEST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These are view-side wrappers, one per master-table string column. Each stays Nothing
        ''' until CreateColumns binds it to the matching column of WIDGETID_VALUEST01Table, so the
        ''' public getters and every row-view property depend on that method having run.
        ''' </summary>
        Protected _WIDGETID_VALUEST01_PARAMIDColumn As ModelColumn(Of String, String)
        Protected _WIDGETID_VALUEST01_PARAMVALUEColumn As ModelColumn(Of String, String)
        Protected _WIDGETID_VALUEST01_PARAMTOOLTIPColumn As ModelColumn(Of String, String)
        Protected _WIDGETID_VALUEST01_PARAMREADONLYColumn As ModelColumn(Of String, String)
        Protected _WIDGETID_VALUEST01_PARAMTYPEColumn As ModelColumn(Of String, String)
        Protected _WIDGETID_VALUEST01_PARAMFICNTXColumn As ModelColumn(Of String, String)
        Protected _WIDGETID_VALUEST01_PARAMQMODEColumn As ModelColumn(Of String, String)
        Protected _WIDGETID_VALUEST01_PARAMINFOCONDPARAMColumn As ModelColumn(Of String, String)

 
        ''' <summary>
        ''' Builds the view directly over a master table with no parent row, which is what
        ''' CreateView does when parentRow is Nothing. All five constructors pass the same view name
        ''' to the base.
        ''' </summary>
        Public Sub New(mt As WIDGETID_VALUEST01Table)
            MyBase.New("WIDGETID_WIDGETID_VALUEST01", mt)
        End Sub

        ''' <summary>
        ''' This overload and the next three build a view scoped by a parent row and a relation.
        ''' There is one overload for each parent type that CreateView recognizes: the row-view form
        ''' and the raw-row form of both the WIDGETID parent and this table's own rows.
        ''' </summary>
        Public Sub New(parentRow As WIDGETIDView.WIDGETIDRowView, relation As ModelRelation)
            MyBase.New("WIDGETID_WIDGETID_VALUEST01", parentRow, relation)
        End Sub

        Public Sub New(parentRow As WIDGETIDView.WIDGETIDTable.WIDGETIDRow, relation As ModelRelation)
            MyBase.New("WIDGETID_WIDGETID_VALUEST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes a row view of this same table as its parent, so a view of this table can sit under
        ''' one of its own rows.
        ''' </summary>
        Public Sub New(parentRow As WIDGETID_VALUEST01RowView, relation As ModelRelation)
            MyBase.New("WIDGETID_WIDGETID_VALUEST01", parentRow, relation)
        End Sub

        Public Sub New(parentRow As WIDGETID_VALUEST01Table.WIDGETID_VALUEST01Row, relation As ModelRelation)
            MyBase.New("WIDGETID_WIDGETID_VALUEST01", parentRow, relation)
        End Sub

 
        ''' <summary>
        ''' Looks up the master table by name in the view's table set and casts it; a wrong type
        ''' makes this line fail before any column is made. Each view column gets the table column
        ''' name with the prefix WIDGETID_VALUEST01_, so table column PARAMVALUE becomes view column
        ''' WIDGETID_VALUEST01_PARAMVALUE. The view leaves out the table's Guid and ¤RowIndex
        ''' columns and exposes only the eight string columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim t As WIDGETID_VALUEST01Table = CType(_tables.Value("WIDGETID_VALUEST01"), WIDGETID_VALUEST01Table)
            ' The field is assigned before the Add, so the getter and the row-view accessors hold
            ' the same instance that Columns holds.
            _WIDGETID_VALUEST01_PARAMIDColumn = New ModelColumn(Of String, String)("WIDGETID_VALUEST01_PARAMID", t.PARAMIDColumn)
            Columns.Add(_WIDGETID_VALUEST01_PARAMIDColumn)
            _WIDGETID_VALUEST01_PARAMVALUEColumn = New ModelColumn(Of String, String)("WIDGETID_VALUEST01_PARAMVALUE", t.PARAMVALUEColumn)
            Columns.Add(_WIDGETID_VALUEST01_PARAMVALUEColumn)
            _WIDGETID_VALUEST01_PARAMTOOLTIPColumn = New ModelColumn(Of String, String)("WIDGETID_VALUEST01_PARAMTOOLTIP", t.PARAMTOOLTIPColumn)
            Columns.Add(_WIDGETID_VALUEST01_PARAMTOOLTIPColumn)
            _WIDGETID_VALUEST01_PARAMREADONLYColumn = New ModelColumn(Of String, String)("WIDGETID_VALUEST01_PARAMREADONLY", t.PARAMREADONLYColumn)
            Columns.Add(_WIDGETID_VALUEST01_PARAMREADONLYColumn)
            _WIDGETID_VALUEST01_PARAMTYPEColumn = New ModelColumn(Of String, String)("WIDGETID_VALUEST01_PARAMTYPE", t.PARAMTYPEColumn)
            Columns.Add(_WIDGETID_VALUEST01_PARAMTYPEColumn)
            _WIDGETID_VALUEST01_PARAMFICNTXColumn = New ModelColumn(Of String, String)("WIDGETID_VALUEST01_PARAMFICNTX", t.PARAMFICNTXColumn)
            Columns.Add(_WIDGETID_VALUEST01_PARAMFICNTXColumn)
            _WIDGETID_VALUEST01_PARAMQMODEColumn = New ModelColumn(Of String, String)("WIDGETID_VALUEST01_PARAMQMODE", t.PARAMQMODEColumn)
            Columns.Add(_WIDGETID_VALUEST01_PARAMQMODEColumn)
            _WIDGETID_VALUEST01_PARAMINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WIDGETID_VALUEST01_PARAMINFOCONDPARAM", t.PARAMINFOCONDPARAMColumn)
            Columns.Add(_WIDGETID_VALUEST01_PARAMINFOCONDPARAMColumn)
        End Sub

 
        ''' <summary>
        ''' Returns the field that CreateColumns set. These getters are the handles that
        ''' WIDGETID_VALUEST01RowView passes to Get and Set.
        ''' </summary>
        Public ReadOnly Property WIDGETID_VALUEST01_PARAMIDColumn() As ModelColumn(Of String, String)
            Get
                Return _WIDGETID_VALUEST01_PARAMIDColumn
            End Get
        End Property

 
        Public ReadOnly Property WIDGETID_VALUEST01_PARAMVALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _WIDGETID_VALUEST01_PARAMVALUEColumn
            End Get
        End Property

 
        Public ReadOnly Property WIDGETID_VALUEST01_PARAMTOOLTIPColumn() As ModelColumn(Of String, String)
            Get
                Return _WIDGETID_VALUEST01_PARAMTOOLTIPColumn
            End Get
        End Property

 
        Public ReadOnly Property WIDGETID_VALUEST01_PARAMREADONLYColumn() As ModelColumn(Of String, String)
            Get
                Return _WIDGETID_VALUEST01_PARAMREADONLYColumn
            End Get
        End Property

 
        Public ReadOnly Property WIDGETID_VALUEST01_PARAMTYPEColumn() As ModelColumn(Of String, String)
            Get
                Return _WIDGETID_VALUEST01_PARAMTYPEColumn
            End Get
        End Property

 
        Public ReadOnly Property WIDGETID_VALUEST01_PARAMFICNTXColumn() As ModelColumn(Of String, String)
            Get
                Return _WIDGETID_VALUEST01_PARAMFICNTXColumn
            End Get
        End Property

 
        Public ReadOnly Property WIDGETID_VALUEST01_PARAMQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _WIDGETID_VALUEST01_PARAMQMODEColumn
            End Get
        End Property

 
        ''' <summary>
        ''' This is the last of the eight getters. Like the others, it returns Nothing if read
        ''' before CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property WIDGETID_VALUEST01_PARAMINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _WIDGETID_VALUEST01_PARAMINFOCONDPARAMColumn
            End Get
        End Property

 
        ''' <summary>
        ''' Wraps each inner table row in a typed row view bound to this view. The CType needs the
        ''' inner row to be a WIDGETID_VALUEST01Row; any other row type throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New WIDGETID_VALUEST01RowView(Me, CType(innerRow, WIDGETID_VALUEST01Table.WIDGETID_VALUEST01Row))
        End Function

        ''' <summary>
        ''' Reports the row-view type rather than the raw row type, which matches what NewRow
        ''' produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(WIDGETID_VALUEST01RowView)
            End Get
        End Property

#Region "Master Table"

        ''' <summary>
        ''' Holds the stored data: eight string columns, two Guid identity columns and an integer
        ''' ¤RowIndex. When built through the public constructor, it also creates the detail table
        ''' linked through the Guid columns.
        ''' </summary>
        Public Class WIDGETID_VALUEST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column objects are created per instance by field initializers, which run right
            ''' after the base constructor call. So they already exist when the constructor body
            ''' calls AddColumns.
            ''' </summary>
            Public ReadOnly PARAMIDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PARAMID")
            Public ReadOnly PARAMVALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PARAMVALUE")
            Public ReadOnly PARAMTOOLTIPColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PARAMTOOLTIP")
            Public ReadOnly PARAMREADONLYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PARAMREADONLY")
            Public ReadOnly PARAMTYPEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PARAMTYPE")
            Public ReadOnly PARAMFICNTXColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PARAMFICNTX")
            Public ReadOnly PARAMQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PARAMQMODE")
            Public ReadOnly PARAMINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PARAMINFOCONDPARAM")

            ''' <summary>
            ''' This parameterless form adds the columns and calls InitClass but creates no detail
            ''' table and no relation.
            ''' </summary>
            Protected Sub New()
             MyBase.New("WIDGETID_VALUEST01")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The order matters here. AddColumns must register ¤RowIdentifier, and
            ''' CreateChildTables must build the detail table, before CreateRelation looks both up
            ''' by name. InitClass runs last, on the complete table.
            ''' </summary>
            Public Sub New(parentTable As WIDGETIDView.WIDGETIDTable)
                MyBase.New("WIDGETID_VALUEST01", parentTable)
                AddColumns()
                CreateChildTables()
                ' Links each master row's ¤RowIdentifier to the ¤ParentRowIdentifier of the detail
                ' rows, so a detail row belongs to the master row whose Guid it carries.
                CreateRelation("WIDGETID_VALUEST01_WIDGETID_VALUEST01ST00", Columns.Column("¤RowIdentifier"), Column("WIDGETID_VALUEST01ST00", "¤ParentRowIdentifier"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the copy from the protected constructor, so a clone starts without the detail
            ''' table and relation that the public constructor creates, before InitClone works on
            ''' it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New WIDGETID_VALUEST01Table)
            End Function

            ''' <summary>
            ''' Registers the columns in a fixed order: four string columns, then the parent and row
            ''' Guid columns, then four more string columns, with ¤RowIndex last. Each string column
            ''' gets a ColFunction tag equal to its own column name, whereas the detail table uses
            ''' KEY and DESC.
            ''' </summary>
            Protected Sub AddColumns()
                columns.Add(PARAMIDColumn)
                PARAMIDColumn.ExtendedProperties.Item("ColFunction") = "PARAMID"
                columns.Add(PARAMVALUEColumn)
                PARAMVALUEColumn.ExtendedProperties.Item("ColFunction") = "PARAMVALUE"
                columns.Add(PARAMTOOLTIPColumn)
                PARAMTOOLTIPColumn.ExtendedProperties.Item("ColFunction") = "PARAMTOOLTIP"
                columns.Add(PARAMREADONLYColumn)
                PARAMREADONLYColumn.ExtendedProperties.Item("ColFunction") = "PARAMREADONLY"
                ' The Guid columns are not fields, so each one is found again through
                ' Column(tableName, columnName) to set IsGuidColumn. That lookup depends on the
                ' Add just before it.
                columns.Add(New GuidColumn("¤ParentRowIdentifier"))
                Me.Column("WIDGETID_VALUEST01", "¤ParentRowIdentifier").ExtendedProperties.Item("IsGuidColumn") = True
                columns.Add(New GuidColumn("¤RowIdentifier"))
                Me.Column("WIDGETID_VALUEST01", "¤RowIdentifier").ExtendedProperties.Item("IsGuidColumn") = True
                columns.Add(PARAMTYPEColumn)
                PARAMTYPEColumn.ExtendedProperties.Item("ColFunction") = "PARAMTYPE"
                columns.Add(PARAMFICNTXColumn)
                PARAMFICNTXColumn.ExtendedProperties.Item("ColFunction") = "PARAMFICNTX"
                columns.Add(PARAMQMODEColumn)
                PARAMQMODEColumn.ExtendedProperties.Item("ColFunction") = "PARAMQMODE"
                columns.Add(PARAMINFOCONDPARAMColumn)
                PARAMINFOCONDPARAMColumn.ExtendedProperties.Item("ColFunction") = "PARAMINFOCONDPARAM"
                ' ¤RowIndex is an integer column built with 0 as its second argument. It has no
                ' row property and no view column.
                columns.Add(new ModelColumn(Of Integer)("¤RowIndex", 0))
            End Sub


            ''' <summary>
            ''' This is Overridable, so a subclass can build other detail tables. The public
            ''' constructor calls it after AddColumns and before the relation, which needs the
            ''' detail table to exist.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                ' The new table gets Me as its parent and is not kept in a variable here. The
                ' relation created next finds it by the name WIDGETID_VALUEST01ST00, so it relies
                ' on this construction tying the child to Me.
                Dim d00 As New WIDGETID_VALUEST01ST00Table(Me)
            End Sub

            ''' <summary>
            ''' Chooses a view constructor from the runtime type of parentRow. Nothing gives a view
            ''' over the whole table, and each of the four known parent types gets its matching
            ''' overload together with the relation. For example, a WIDGETIDView.WIDGETIDRowView
            ''' parent takes the second branch.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                if parentRow is Nothing then
                    Return new WIDGETID_VALUEST01View(Me)
                ElseIf Typeof (parentRow) Is WIDGETIDView.WIDGETIDRowView Then
                    Return new WIDGETID_VALUEST01View(CType(parentRow,WIDGETIDView.WIDGETIDRowView), parentRelation)
                ElseIf Typeof (parentRow) Is WIDGETIDView.WIDGETIDTable.WIDGETIDRow Then
                    Return new WIDGETID_VALUEST01View(CType(parentRow,WIDGETIDView.WIDGETIDTable.WIDGETIDRow), parentRelation)
                ElseIf Typeof (parentRow) Is WIDGETID_VALUEST01RowView Then
                    Return new WIDGETID_VALUEST01View(CType(parentRow,WIDGETID_VALUEST01RowView), parentRelation)
                ElseIf Typeof (parentRow) Is WIDGETID_VALUEST01Table.WIDGETID_VALUEST01Row Then
                    Return new WIDGETID_VALUEST01View(CType(parentRow,WIDGETID_VALUEST01Table.WIDGETID_VALUEST01Row), parentRelation)
                End If
                ' This is reached only when parentRow is set but matches none of the four checked
                ' types, so the base implementation decides.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates a typed row bound to this table and returns it as InitRow hands it back.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New WIDGETID_VALUEST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(WIDGETID_VALUEST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as Master; the nested ST00 table reports Detail.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Master
                End Get
            End Property

            ''' <summary>
            ''' Typed accessor over one stored row. Every property casts the row's container to
            ''' WIDGETID_VALUEST01Table to reach a column field, so the row must belong to that
            ''' table type or the cast throws.
            ''' </summary>
            Public Class WIDGETID_VALUEST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As WIDGETID_VALUEST01Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes go through the base Get and Set, using the table's column
                ''' object rather than a column name. The other seven properties follow the same
                ''' pattern.
                ''' </summary>
                Public Property PARAMID As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01Table).PARAMIDColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01Table).PARAMIDColumn, value)
                End Set
                End Property

                Public Property PARAMVALUE As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01Table).PARAMVALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01Table).PARAMVALUEColumn, value)
                End Set
                End Property

                Public Property PARAMTOOLTIP As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01Table).PARAMTOOLTIPColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01Table).PARAMTOOLTIPColumn, value)
                End Set
                End Property

                Public Property PARAMREADONLY As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01Table).PARAMREADONLYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01Table).PARAMREADONLYColumn, value)
                End Set
                End Property

                Public Property PARAMTYPE As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01Table).PARAMTYPEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01Table).PARAMTYPEColumn, value)
                End Set
                End Property

                Public Property PARAMFICNTX As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01Table).PARAMFICNTXColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01Table).PARAMFICNTXColumn, value)
                End Set
                End Property

                Public Property PARAMQMODE As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01Table).PARAMQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01Table).PARAMQMODEColumn, value)
                End Set
                End Property

                ''' <summary>
                ''' This is the last column with a property. The Guid columns and ¤RowIndex have
                ''' none, so they are reached only through the table's column lookup.
                ''' </summary>
                Public Property PARAMINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01Table).PARAMINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01Table).PARAMINFOCONDPARAMColumn, value)
                End Set
                End Property

            End Class


        End Class

#End Region
#Region "Child Table 'WIDGETID_VALUEST01ST00'" '*************************************************************Child Table WIDGETID_VALUEST01ST00 ***********************************************
        ''' <summary>
        ''' Detail table with an ID column tagged KEY and a BEZEICHNUNG column tagged DESC. Its
        ''' ¤ParentRowIdentifier holds a master row's ¤RowIdentifier through the relation that the
        ''' master constructor creates.
        ''' </summary>
        Public Class WIDGETID_VALUEST01ST00Table
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID")
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG")

            ''' <summary>
            ''' Clone uses this parameterless form, which adds the columns without any parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("WIDGETID_VALUEST01ST00")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Takes the master table as its parent but creates no relation itself.
            ''' WIDGETID_VALUEST01Table's constructor adds the link after this table is built.
            ''' </summary>
            Public Sub New(parentTable As WIDGETID_VALUEST01Table)
                MyBase.New("WIDGETID_VALUEST01ST00", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy comes from the parameterless constructor, so it has no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New WIDGETID_VALUEST01ST00Table)
            End Function

            ''' <summary>
            ''' Unlike the master table, the Guid identity columns come first here, before ID and
            ''' BEZEICHNUNG, and there is no ¤RowIndex column.
            ''' </summary>
            Protected Sub AddColumns()
                columns.Add(New GuidColumn("¤ParentRowIdentifier"))
                Me.Column("WIDGETID_VALUEST01ST00", "¤ParentRowIdentifier").ExtendedProperties.Item("IsGuidColumn") = True
                columns.Add(New GuidColumn("¤RowIdentifier"))
                Me.Column("WIDGETID_VALUEST01ST00", "¤RowIdentifier").ExtendedProperties.Item("IsGuidColumn") = True
                columns.Add(IDColumn)
                IDColumn.ExtendedProperties.Item("ColFunction") = "KEY"
                columns.Add(BEZEICHNUNGColumn)
                BEZEICHNUNGColumn.ExtendedProperties.Item("ColFunction") = "DESC"
            End Sub
 
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New WIDGETID_VALUEST01ST00Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(WIDGETID_VALUEST01ST00Row)
                End Get
            End Property

            ''' <summary>
            ''' The Detail kind matches this table's place as the child side of the master table's
            ''' relation.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Detail
                End Get
            End Property


            ''' <summary>
            ''' Follows the same pattern as the master row: the container is cast to
            ''' WIDGETID_VALUEST01ST00Table on every access, so the row must belong to that table.
            ''' </summary>
            Public Class WIDGETID_VALUEST01ST00Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As WIDGETID_VALUEST01ST00Table)
                    MyBase.New(table)
                End Sub

                Public Property ID As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01ST00Table).IDColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01ST00Table).IDColumn, value)
                End Set
                End Property

                Public Property BEZEICHNUNG As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01ST00Table).BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01ST00Table).BEZEICHNUNGColumn, value)
                End Set
                End Property

            End Class


        End Class

#End Region
#Region "Modelview 'WIDGETID_VALUEST01'" '*************************************************************Modelview **************************************************
        Partial Public Class WIDGETID_VALUEST01RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName lets components that read System.ComponentModel attributes show the
            ''' short column name instead of the prefixed property name. The accessor passes the
            ''' view column that CreateColumns bound to the table's PARAMID column.
            ''' </summary>
            <System.ComponentModel.DisplayName("PARAMID")> _
            Public Property WIDGETID_VALUEST01_PARAMID As String
                Get
                    ' The cast needs the row view's container to be a WIDGETID_VALUEST01View. If
                    ' CreateColumns has not run, the column passed here is Nothing.
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01View).WIDGETID_VALUEST01_PARAMIDColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01View).WIDGETID_VALUEST01_PARAMIDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PARAMVALUE")> _
            Public Property WIDGETID_VALUEST01_PARAMVALUE As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01View).WIDGETID_VALUEST01_PARAMVALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01View).WIDGETID_VALUEST01_PARAMVALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PARAMTOOLTIP")> _
            Public Property WIDGETID_VALUEST01_PARAMTOOLTIP As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01View).WIDGETID_VALUEST01_PARAMTOOLTIPColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01View).WIDGETID_VALUEST01_PARAMTOOLTIPColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PARAMREADONLY")> _
            Public Property WIDGETID_VALUEST01_PARAMREADONLY As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01View).WIDGETID_VALUEST01_PARAMREADONLYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01View).WIDGETID_VALUEST01_PARAMREADONLYColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PARAMTYPE")> _
            Public Property WIDGETID_VALUEST01_PARAMTYPE As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01View).WIDGETID_VALUEST01_PARAMTYPEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01View).WIDGETID_VALUEST01_PARAMTYPEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PARAMFICNTX")> _
            Public Property WIDGETID_VALUEST01_PARAMFICNTX As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01View).WIDGETID_VALUEST01_PARAMFICNTXColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01View).WIDGETID_VALUEST01_PARAMFICNTXColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PARAMQMODE")> _
            Public Property WIDGETID_VALUEST01_PARAMQMODE As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01View).WIDGETID_VALUEST01_PARAMQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01View).WIDGETID_VALUEST01_PARAMQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This is the last of the eight view properties. The row view exposes no Guid or
            ''' ¤RowIndex values, only these string columns.
            ''' </summary>
            <System.ComponentModel.DisplayName("PARAMINFOCONDPARAM")> _
            Public Property WIDGETID_VALUEST01_PARAMINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, WIDGETID_VALUEST01View).WIDGETID_VALUEST01_PARAMINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, WIDGETID_VALUEST01View).WIDGETID_VALUEST01_PARAMINFOCONDPARAMColumn, value)
                End Set
            End Property

        End Class
#End Region
    End Class
End Namespace
