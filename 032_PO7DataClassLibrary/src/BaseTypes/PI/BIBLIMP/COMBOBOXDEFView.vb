Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Collections
Imports PatConstants

Namespace BaseTypes.PI.BIBLIMP
Partial Public Class COMBOBOXDEFView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' A table named COMBOBOXDEF. It holds a string key, REFPKEY, an integer IDX, five named VALUE
    ''' columns and twenty-three numbered VALUEn columns, plus a ¤RowIdentifier column that
    ''' AddColumns creates inline. The public constructor places it under a BIBLIMPOST05 table and
    ''' hangs three child tables off it. NewRow hands out rows as COMBOBOXDEFRow with the key
    ''' already filled. The nested COMBOBOXDEFRow reaches each column through the ReadOnly fields
    ''' declared below, not by looking it up by name.
    ''' </summary>
    Public Class COMBOBOXDEFTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Every string column defaults to Nothing. PKEY is the key column and gets its value from
        ''' InitRow, not from callers.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Nothing in this class writes REFPKEY. InitRow fills only the primary key column, so a
        ''' new row keeps Nothing here until a caller sets it through the REFPKEY property.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' The default of 0 is typed Integer to match ModelColumn(Of Integer). Changing the type of
        ''' IDX means changing this default, the field type and the IDX property of COMBOBOXDEFRow
        ''' together.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' Declaring a column field does not put the column in the table; only the Columns.Add
        ''' calls in AddColumns do. A new field left out of AddColumns would still compile and be
        ''' reachable from a row accessor, while the table itself lacks the column.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        ''' <summary>
        ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB carry no ColFunction tag.
        ''' AddColumns tags only VALUE1 through VALUE23.
        ''' </summary>
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
        ''' <summary>
        ''' Reordering these declarations moves no tag. A role follows whichever column is named on
        ''' its tag line in AddColumns, so only swapping two tag lines there swaps the roles of two
        ''' columns.
        ''' </summary>
        Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
        Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
        Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)
        Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4", Nothing)
        Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5", Nothing)
        Public ReadOnly VALUE6Column As New ModelColumn(Of String)("VALUE6", Nothing)
        Public ReadOnly VALUE7Column As New ModelColumn(Of String)("VALUE7", Nothing)
        Public ReadOnly VALUE8Column As New ModelColumn(Of String)("VALUE8", Nothing)
        Public ReadOnly VALUE9Column As New ModelColumn(Of String)("VALUE9", Nothing)
        Public ReadOnly VALUE10Column As New ModelColumn(Of String)("VALUE10", Nothing)
        Public ReadOnly VALUE11Column As New ModelColumn(Of String)("VALUE11", Nothing)
        Public ReadOnly VALUE12Column As New ModelColumn(Of String)("VALUE12", Nothing)
        Public ReadOnly VALUE13Column As New ModelColumn(Of String)("VALUE13", Nothing)
        Public ReadOnly VALUE14Column As New ModelColumn(Of String)("VALUE14", Nothing)
        Public ReadOnly VALUE15Column As New ModelColumn(Of String)("VALUE15", Nothing)
        Public ReadOnly VALUE16Column As New ModelColumn(Of String)("VALUE16", Nothing)
        Public ReadOnly VALUE17Column As New ModelColumn(Of String)("VALUE17", Nothing)
        Public ReadOnly VALUE18Column As New ModelColumn(Of String)("VALUE18", Nothing)
        Public ReadOnly VALUE19Column As New ModelColumn(Of String)("VALUE19", Nothing)
        Public ReadOnly VALUE20Column As New ModelColumn(Of String)("VALUE20", Nothing)
        Public ReadOnly VALUE21Column As New ModelColumn(Of String)("VALUE21", Nothing)
        Public ReadOnly VALUE22Column As New ModelColumn(Of String)("VALUE22", Nothing)
        ''' <summary>
        ''' ¤RowIdentifier has no field here. It is built inline in AddColumns, and afterwards it is
        ''' reached only by its name, as AddColumns and the public constructor both do.
        ''' </summary>
        Public ReadOnly VALUE23Column As New ModelColumn(Of String)("VALUE23", Nothing)

        ''' <summary>
        ''' This constructor only adds columns and calls InitClass. It takes no parent table and
        ''' creates neither the child tables nor the three relations. Clone builds its copy through
        ''' this constructor.
        ''' </summary>
        Protected Sub New()
            ' Passing only the name leaves the base table without a parent link. In its base call,
            ' this is the one difference from the public constructor.
            MyBase.New("COMBOBOXDEF")

            ' With no child tables or relations to make, the whole setup here is columns first,
            ' then InitClass.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The order matters. Columns come first, so ¤RowIdentifier exists. Child tables come next,
        ''' so they can be found by name. Then the relations that join them, and InitClass last.
        ''' </summary>
        Public Sub New(ByVal parentTable As BIBLIMPOST05View.BIBLIMPOST05Table)
            ' parentTable is typed BIBLIMPOST05Table, so through this constructor the table can be
            ' placed only under that parent type. The three child tables created next take this
            ' table as their parent in the same way.
            MyBase.New("COMBOBOXDEF", parentTable)

            Me.AddColumns()
            ' CreateChildTables is Overridable and is called from this constructor. An override in
            ' a derived class therefore runs before that class's own field initializers and
            ' constructor body, and must not depend on either.
            Me.CreateChildTables()

            ' The relations come after CreateChildTables because Me.Column finds each child table
            ' by name, here COMBOBOXDEF_VALUEST00. That table exists only after its constructor
            ' has run with this table as parent. Each relation joins this table's ¤RowIdentifier
            ' to the child's ¤ParentRowIdentifier, so AddColumns must also have run first.
            Me.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", Me.Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier"), True).ExtendedProperties.Item("Key") = ""
            ' Each relation has its own literal Key extended property. If relations are renamed or
            ' reordered, each value must stay with the relation name it belongs to.
            Me.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", Me.Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier"), True).ExtendedProperties.Item("Key") = "2290ae00d97a47ab9aff52b7e2fdee8d"
            ' All three relations pass True as the last argument and differ only in the relation
            ' name, the child table name and the Key value. A fourth child would need its own
            ' table in CreateChildTables and its own CreateRelation line here, after the child
            ' exists.
            Me.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", Me.Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier"), True).ExtendedProperties.Item("Key") = "c27286a9c05549628451c778c3007c69"

            ' The protected constructor calls InitClass with no child tables or relations, while
            ' this one calls it after both exist. InitClass therefore runs in both states.
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Clone returns whatever InitClone returns for the bare instance. Its declared type is the
        ''' base ModelTable, so callers cast the result back to COMBOBOXDEFTable to reach the column
        ''' fields.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy starts from the protected constructor, so it starts with the columns and
            ' their ColFunction tags but without a parent table, child tables or relations.
            Return Me.InitClone(New COMBOBOXDEFTable())
        End Function

        ''' <summary>
        ''' Each constructor calls this once, before anything that looks a column up by name.
        ''' Clone's copy gets its columns from the protected constructor's own call to this method,
        ''' not by copying the columns of the source table.
        ''' </summary>
        Protected Sub AddColumns()
            ' PKEY brings its IsPKey flag from its field declaration, so adding it is all this
            ' method does for the key.
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)

            ' Each VALUEn column carries its role in the ColFunction extended property, set on the
            ' same line right after the column is added. Its name does not show the role. This
            ' list is the only place in this class that ties a number to a role. All twenty-three
            ' are String, including those tagged as limits, decimals or flags, so any conversion
            ' is left to the caller.
            Me.Columns.Add(Me.VALUE1Column) : Me.VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
            ' The tag is a plain string value. Nothing in this class reads ColFunction back, so a
            ' misspelt tag is not caught here.
            Me.Columns.Add(Me.VALUE2Column) : Me.VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"
            Me.Columns.Add(Me.VALUE3Column) : Me.VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"
            ' VALUE4 is tagged SQMODE, while VALUEQMODE is a separate named column with no tag.
            ' Nothing in this class links the two.
            Me.Columns.Add(Me.VALUE4Column) : Me.VALUE4Column.ExtendedProperties("ColFunction") = "SQMODE"
            Me.Columns.Add(Me.VALUE5Column) : Me.VALUE5Column.ExtendedProperties("ColFunction") = "LKEY"
            Me.Columns.Add(Me.VALUE6Column) : Me.VALUE6Column.ExtendedProperties("ColFunction") = "VFCNTX"
            Me.Columns.Add(Me.VALUE7Column) : Me.VALUE7Column.ExtendedProperties("ColFunction") = "VFMODE"
            Me.Columns.Add(Me.VALUE8Column) : Me.VALUE8Column.ExtendedProperties("ColFunction") = "WITHDATE"
            Me.Columns.Add(Me.VALUE9Column) : Me.VALUE9Column.ExtendedProperties("ColFunction") = "WITHREFERENCE"
            Me.Columns.Add(Me.VALUE10Column) : Me.VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
            Me.Columns.Add(Me.VALUE11Column) : Me.VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
            ' UNITID on VALUE12 and UNITIDVALUE on VALUE21 are distinct tags on distinct columns.
            ' A lookup that matches tags by prefix rather than by the whole string would catch
            ' both.
            Me.Columns.Add(Me.VALUE12Column) : Me.VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
            Me.Columns.Add(Me.VALUE13Column) : Me.VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
            ' UNITMIN and UNITMAX sit on VALUE14 and VALUE15, and USEUNITMIN and USEUNITMAX sit on
            ' VALUE16 and VALUE17. The four columns are tied to each other only by these tag
            ' names, not by any code in this class.
            Me.Columns.Add(Me.VALUE14Column) : Me.VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"
            Me.Columns.Add(Me.VALUE15Column) : Me.VALUE15Column.ExtendedProperties("ColFunction") = "UNITMAX"
            Me.Columns.Add(Me.VALUE16Column) : Me.VALUE16Column.ExtendedProperties("ColFunction") = "USEUNITMIN"
            Me.Columns.Add(Me.VALUE17Column) : Me.VALUE17Column.ExtendedProperties("ColFunction") = "USEUNITMAX"
            Me.Columns.Add(Me.VALUE18Column) : Me.VALUE18Column.ExtendedProperties("ColFunction") = "CURRENCYID"
            Me.Columns.Add(Me.VALUE19Column) : Me.VALUE19Column.ExtendedProperties("ColFunction") = "ISATTRIBUTE"
            Me.Columns.Add(Me.VALUE20Column) : Me.VALUE20Column.ExtendedProperties("ColFunction") = "COLORGRADIENT"
            Me.Columns.Add(Me.VALUE21Column) : Me.VALUE21Column.ExtendedProperties("ColFunction") = "UNITIDVALUE"
            Me.Columns.Add(Me.VALUE22Column) : Me.VALUE22Column.ExtendedProperties("ColFunction") = "WITHCOLORSCALE"
            ' The key ColFunction is spelt out as a literal on every tag line. Any code that reads
            ' the tags back has to use exactly this spelling, and a new tagged column needs the
            ' same key.
            Me.Columns.Add(Me.VALUE23Column) : Me.VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"

            ' ¤RowIdentifier is added last, after all data columns, and it is the column the child
            ' relations join on. The IsGuidColumn flag is set through a lookup by the table name
            ' COMBOBOXDEF, so that lookup depends on the name passed to MyBase.New staying the
            ' same.
            Me.Columns.Add(New ObroFen.Data.GuidColumn("¤RowIdentifier")) : Me.Column("COMBOBOXDEF", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
        End Sub

        ''' <summary>
        ''' The protected constructor never calls this method. A Clone copy therefore has no child
        ''' tables, whatever an override here creates.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' Each child table is built with this table as its parent. The constructor then finds
            ' them by the names COMBOBOXDEF_VALUEST00, COMBOBOXDEF_VALUEST01 and
            ' COMBOBOXDEF_VALUEST02, so an override must still create tables with exactly those
            ' names. It must also create them before the relations are made.
            Dim valuest00Table As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
            ' The children are created in the order 00, 01, 02. The constructor makes the
            ' relations to them in the same order.
            Dim valuest01Table As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
            ' Each child constructor receives Me before this table's InitClass has run and before
            ' any relation exists. A child therefore sees a parent that already has its columns
            ' but nothing else set up yet.
            Dim valuest02Table As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
        End Sub

        ''' <summary>
        ''' Picks the view constructor by the runtime type of parentRow, testing in a fixed order:
        ''' Nothing, then BIBLIMPOST05RowView, BIBLIMPOST05Row, COMBOBOXDEFRowView and
        ''' COMBOBOXDEFRow. For example, a COMBOBOXDEFRow parent fails the first four tests and
        ''' reaches the last listed branch. That gives a COMBOBOXDEF view nested under a row of its
        ''' own table.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Every branch below assigns result, so the single Return always hands back a value
            ' set in this call.
            Dim result As ObroFen.Data.ModelView

            ' A null parent row yields a view over this table alone. The other branches pass the
            ' parent row and the relation on to the matching view constructor.
            If parentRow Is Nothing Then
                ' parentRelation is not used in this branch, even when one is passed.
                result = New COMBOBOXDEFView(Me)
            ElseIf TypeOf parentRow Is BIBLIMPOST05View.BIBLIMPOST05RowView Then
                ' The DirectCast cannot fail here, because the TypeOf test just above checked the
                ' same type. The same holds for each branch below.
                result = New COMBOBOXDEFView(DirectCast(parentRow, BIBLIMPOST05View.BIBLIMPOST05RowView), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOST05View.BIBLIMPOST05Table.BIBLIMPOST05Row Then
                ' A raw BIBLIMPOST05Row gets the row overload, which is separate from the row view
                ' overload above, though both pass the same view name.
                result = New COMBOBOXDEFView(DirectCast(parentRow, BIBLIMPOST05View.BIBLIMPOST05Table.BIBLIMPOST05Row), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                ' For COMBOBOXDEF, the row view form is tested before the raw row, in the same
                ' order used for BIBLIMPOST05.
                result = New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                result = New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            Else
                ' A parent row of any type not listed above falls through to the base
                ' implementation, not to a COMBOBOXDEFView.
                result = MyBase.CreateView(parentRelation, parentRow)
            End If

            Return result
        End Function

        ''' <summary>
        ''' InitRow writes into the row it is given and returns that same object; it makes no new
        ''' row. NewRow's result and the row it constructed are therefore one instance.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' A new row's primary key is set to its own row identifier, so the key column and
            ' ¤RowIdentifier start out equal. The three child relations join on ¤RowIdentifier,
            ' not on the key column.
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The declared return type is ModelRowBase, so callers cast to COMBOBOXDEFRow to use the
        ''' typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Every row made here passes through InitRow, so its key is already filled when the
            ' caller gets it.
            Return Me.InitRow(New COMBOBOXDEFRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' This must match the type NewRow creates.
                Return GetType(COMBOBOXDEFRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' A fixed constant; every instance of this table reports ItemValues, whatever its
                ' parent.
                Return enumTableKind.ItemValues
            End Get
        End Property

        ''' <summary>
        ''' Typed row for COMBOBOXDEFTable. It declares no fields of its own. Each property hands
        ''' the matching column field of the owning table to the base Get or Set, so storage and
        ''' defaults come from those base methods and from the column declarations.
        ''' </summary>
        Public Class COMBOBOXDEFRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The table passed in goes to the base row unchanged. NewRow passes the table that is
            ''' creating the row.
            ''' </summary>
            Public Sub New(ByVal table As COMBOBOXDEFTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' Every accessor casts _container to COMBOBOXDEFTable to reach the column
                    ' fields. A row whose container is another table type throws
                    ' InvalidCastException on first access.
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' Setting PKEY replaces the value InitRow copied from the row identifier.
                    ' After that the key and ¤RowIdentifier differ, while the three child
                    ' relations still join on ¤RowIdentifier and keep pointing at this row.
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    ' IDX is the only column that is not a string, and its default is 0. Through
                    ' this property, a row whose index was never set cannot be told apart from one
                    ' set to 0.
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    ' Any Integer is accepted. Nothing in this class checks IDX for range or for
                    ' uniqueness among rows, and nothing here assigns it when a row is created.
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUEColumn)
                End Get
                Set(ByVal newValue As String)
                    ' The setter parameter is named newValue rather than value. The name is local
                    ' to the setter and does not change how callers use the property.
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUEColumn, newValue)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 through VALUE23 are plain string accessors. Their roles come only from the
            ''' ColFunction tags in AddColumns. This one is tagged NULLALLOWED.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    ' Each VALUEn getter returns the stored String as it is, with no trimming or
                    ' conversion, and each setter passes the given text straight to Set.
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged INSTEADOFNULL in AddColumns.
            ''' </summary>
            Public Property VALUE2() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged GALBETO in AddColumns.
            ''' </summary>
            Public Property VALUE3() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE3Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged SQMODE in AddColumns.
            ''' </summary>
            Public Property VALUE4() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE4Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE4Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged LKEY in AddColumns.
            ''' </summary>
            Public Property VALUE5() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE5Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE5Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged VFCNTX in AddColumns.
            ''' </summary>
            Public Property VALUE6() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE6Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE6Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged VFMODE in AddColumns.
            ''' </summary>
            Public Property VALUE7() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE7Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE7Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged WITHDATE in AddColumns.
            ''' </summary>
            Public Property VALUE8() As String
                Get
                    ' Despite the WITHDATE tag, VALUE8 is a String column. The only Date-typed
                    ' column in this file is the view's BIBLIMPOST05_COMBODATE.
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE8Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE8Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged WITHREFERENCE in AddColumns.
            ''' </summary>
            Public Property VALUE9() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE9Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE9Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged PROTECT in AddColumns.
            ''' </summary>
            Public Property VALUE10() As String
                Get
                    ' The tag does not change this property. The setter writes whatever it is
                    ' given, with no check against the PROTECT role.
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE10Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE10Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged ATRTYPE in AddColumns.
            ''' </summary>
            Public Property VALUE11() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE11Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE11Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged UNITID in AddColumns.
            ''' </summary>
            Public Property VALUE12() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE12Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE12Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged UNITDECIMAL in AddColumns, though it is stored as a string.
            ''' </summary>
            Public Property VALUE13() As String
                Get
                    ' Any text is accepted, numeric or not. A stored "2" comes back as the string
                    ' "2", and "abc" is stored just the same.
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE13Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE13Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged UNITMIN in AddColumns, though it is stored as a string.
            ''' </summary>
            Public Property VALUE14() As String
                Get
                    ' Because the value is text, string order is not numeric order: "10" sorts
                    ' before "9". A caller comparing a UNITMIN value with a UNITMAX value has to
                    ' convert both before comparing.
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE14Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE14Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged UNITMAX in AddColumns, though it is stored as a string.
            ''' </summary>
            Public Property VALUE15() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE15Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE15Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged USEUNITMIN in AddColumns.
            ''' </summary>
            Public Property VALUE16() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE16Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE16Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged USEUNITMAX in AddColumns.
            ''' </summary>
            Public Property VALUE17() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE17Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE17Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged CURRENCYID in AddColumns.
            ''' </summary>
            Public Property VALUE18() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE18Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE18Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged ISATTRIBUTE in AddColumns.
            ''' </summary>
            Public Property VALUE19() As String
                Get
                    ' This is a String rather than a Boolean, so flag text such as "1" or "True"
                    ' is stored exactly as given, and the caller decides how to read it.
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE19Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE19Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged COLORGRADIENT in AddColumns.
            ''' </summary>
            Public Property VALUE20() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE20Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE20Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged UNITIDVALUE in AddColumns.
            ''' </summary>
            Public Property VALUE21() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE21Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE21Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged WITHCOLORSCALE in AddColumns.
            ''' </summary>
            Public Property VALUE22() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE22Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE22Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged ONLYONCE in AddColumns.
            ''' </summary>
            Public Property VALUE23() As String
                Get
                    Return Me.Get(DirectCast(Me._container, COMBOBOXDEFTable).VALUE23Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE23Column, value)
                End Set
            End Property
        End Class
    End Class

    Partial Public Class COMBOBOXDEFRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Property grids and data binding show DisplayName as the label, while code uses the
        ''' property name. Changing the attribute changes only what is shown.
        ''' </summary>
        <System.ComponentModel.DisplayName("BIBLIMPOST05_COMBOBOXVALUE")>
        Public Property BIBLIMPOST05_COMBOBOXVALUE As String
            Get
                ' These accessors cast _container to COMBOBOXDEFView. A row view held by another
                ' view type throws InvalidCastException, and one read before CreateColumns reaches
                ' a Nothing column.
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).BIBLIMPOST05_COMBOBOXVALUEColumn)
            End Get
            Set(ByVal value As String)
                ' The view column used here wraps BIBLIMPOST05's COMBOBOXVALUE column, not a
                ' column of COMBOBOXDEF, though it sits on the same view row.
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).BIBLIMPOST05_COMBOBOXVALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This is the only Date-typed property in this class. It pairs with the ModelColumn(Of
        ''' Date, Date) field of the view, so the property type and the field type have to change
        ''' together.
        ''' </summary>
        <System.ComponentModel.DisplayName("BIBLIMPOST05_COMBODATE")>
        Public Property BIBLIMPOST05_COMBODATE As Date
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).BIBLIMPOST05_COMBODATEColumn)
            End Get
            Set(ByVal value As Date)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).BIBLIMPOST05_COMBODATEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BIBLIMPOST05_COMBOCOMMENT")>
        Public Property BIBLIMPOST05_COMBOCOMMENT As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).BIBLIMPOST05_COMBOCOMMENTColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).BIBLIMPOST05_COMBOCOMMENTColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The label is COMBOBOXDEF_DESC, not the property name, although the property reads this
        ''' table's VALUE column.
        ''' </summary>
        <System.ComponentModel.DisplayName("COMBOBOXDEF_DESC")>
        Public Property COMBOBOXDEF_VALUE As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' From here through VALUE23 the label drops the COMBOBOXDEF_ prefix the property name
        ''' carries. The COMBOVARFIELD labels below keep theirs.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property COMBOBOXDEF_VALUEFIC As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property COMBOBOXDEF_VALUEQMODE As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB is labelled with the bare table name COMBOBOXDEF.
        ''' </summary>
        <System.ComponentModel.DisplayName("COMBOBOXDEF")>
        Public Property COMBOBOXDEF_VALUEDB As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE1")>
        Public Property COMBOBOXDEF_VALUE1 As String
            Get
                ' The label VALUE1 shows neither the table prefix nor the NULLALLOWED tag of the
                ' source column; the tag stays on the table column.
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE2")>
        Public Property COMBOBOXDEF_VALUE2 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE3")>
        Public Property COMBOBOXDEF_VALUE3 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE4")>
        Public Property COMBOBOXDEF_VALUE4 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE5")>
        Public Property COMBOBOXDEF_VALUE5 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE6")>
        Public Property COMBOBOXDEF_VALUE6 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE7")>
        Public Property COMBOBOXDEF_VALUE7 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE8")>
        Public Property COMBOBOXDEF_VALUE8 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE9")>
        Public Property COMBOBOXDEF_VALUE9 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE10")>
        Public Property COMBOBOXDEF_VALUE10 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE11")>
        Public Property COMBOBOXDEF_VALUE11 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE12")>
        Public Property COMBOBOXDEF_VALUE12 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE13")>
        Public Property COMBOBOXDEF_VALUE13 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE14")>
        Public Property COMBOBOXDEF_VALUE14 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE15")>
        Public Property COMBOBOXDEF_VALUE15 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE16")>
        Public Property COMBOBOXDEF_VALUE16 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE17")>
        Public Property COMBOBOXDEF_VALUE17 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE18")>
        Public Property COMBOBOXDEF_VALUE18 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE19")>
        Public Property COMBOBOXDEF_VALUE19 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE20")>
        Public Property COMBOBOXDEF_VALUE20 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE21")>
        Public Property COMBOBOXDEF_VALUE21 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE22")>
        Public Property COMBOBOXDEF_VALUE22 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE23")>
        Public Property COMBOBOXDEF_VALUE23 As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, value)
            End Set
        End Property

        ''' <summary>
        ''' This follows the same pattern as COMBOBOXDEF: VALUE is labelled COMBOVARFIELD_DESC, and
        ''' VALUEDB further down is labelled COMBOVARFIELD.
        ''' </summary>
        <System.ComponentModel.DisplayName("COMBOVARFIELD_DESC")>
        Public Property COMBOVARFIELD_VALUE As String
            Get
                ' This reads the COMBOVARFIELD column, not this table's. COMBOVARFIELD_VALUE and
                ' COMBOBOXDEF_VALUE wrap different source columns, so they are separate values on
                ' one view row.
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEFIC")>
        Public Property COMBOVARFIELD_VALUEFIC As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEQMODE")>
        Public Property COMBOVARFIELD_VALUEQMODE As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
        Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("COMBOVARFIELD")>
        Public Property COMBOVARFIELD_VALUEDB As String
            Get
                Return Me.Get(DirectCast(Me._container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' These fields stay Nothing until CreateColumns has run. The read-only properties below and
    ''' every COMBOBOXDEFRowView accessor use them directly, with no check.
    ''' </summary>
    Protected _BIBLIMPOST05_COMBOBOXVALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' COMBODATE is the only field typed ModelColumn(Of Date, Date). Its getter,
    ''' BIBLIMPOST05_COMBODATEColumn, and the row view property use the same Date type.
    ''' </summary>
    Protected _BIBLIMPOST05_COMBODATEColumn As ModelColumn(Of Date, Date)
    Protected _BIBLIMPOST05_COMBOCOMMENTColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Twenty-eight fields wrap COMBOBOXDEF columns: VALUE, VALUEFIC, VALUEQMODE,
    ''' VALUEINFOCONDPARAM, VALUEDB and VALUE1 through VALUE23. They are declared in the order
    ''' CreateColumns fills them.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE1Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE2Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE3Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE4Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE5Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE6Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE7Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE8Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE9Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE10Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE11Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE12Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE13Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE14Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE15Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE16Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE17Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE18Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE19Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE20Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE21Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' CreateColumns fills the five COMBOVARFIELD fields last. If building any earlier column
    ''' throws, these fields are still Nothing afterwards.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' This builds a view over a bare table. CreateView uses it when there is no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEFView.COMBOBOXDEFTable)
        ' Only the table is given, with no parent row or relation.
        MyBase.New("COMBOBOXDEF", mt)
    End Sub

    ''' <summary>
    ''' There is one constructor for each parent row type that CreateView accepts. All of them pass
    ''' the same view name, COMBOBOXDEF.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLIMPOST05View.BIBLIMPOST05RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A raw BIBLIMPOST05Row is accepted as well as its row view, so CreateView can pass either
    ''' form of parent straight through without converting it.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLIMPOST05View.BIBLIMPOST05Table.BIBLIMPOST05Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A COMBOBOXDEFRowView parent lets one COMBOBOXDEF view be nested under a row shown by another
    ''' COMBOBOXDEF view.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' This parent is a row of this same table, matching the last branch in CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds 36 view columns in a fixed order: 3 from BIBLIMPOST05, 28 from COMBOBOXDEF and 5 from
    ''' COMBOVARFIELD. Each field is assigned just before its column is added. If a step throws
    ''' partway, the fields set earlier stay set and those after it stay Nothing, leaving the view
    ''' with only part of its columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim bIBLIMPOST05Table As BIBLIMPOST05View.BIBLIMPOST05Table
        ' The three source tables are fetched from _tables by name. Each name must be present and
        ' map to the type in the cast, or DirectCast throws InvalidCastException before any column
        ' is added.
        bIBLIMPOST05Table = DirectCast(_tables.Value("BIBLIMPOST05"), BIBLIMPOST05View.BIBLIMPOST05Table)
        Dim cOMBOBOXDEFTable As COMBOBOXDEFView.COMBOBOXDEFTable
        ' The view's own table is fetched from _tables by name like the other two, not through a
        ' direct reference. It too must be present there under COMBOBOXDEF.
        cOMBOBOXDEFTable = DirectCast(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
        ' COMBOVARFIELDTable is nested in BIBLIMPOST05View, not in a view class of its own.
        Dim cOMBOVARFIELDTable As BIBLIMPOST05View.COMBOVARFIELDTable
        cOMBOVARFIELDTable = DirectCast(_tables.Value("COMBOVARFIELD"), BIBLIMPOST05View.COMBOVARFIELDTable)

        ' Each view column wraps a column of one of the three source tables, under a name prefixed
        ' with that table's name. The prefix is needed because COMBOBOXDEF and COMBOVARFIELD both
        ' have VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. Without it the names
        ' would collide in Me.Columns.
        Me._BIBLIMPOST05_COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("BIBLIMPOST05_COMBOBOXVALUE", bIBLIMPOST05Table.COMBOBOXVALUEColumn, Nothing, Nothing)
        ' Every ModelColumn here is built the same way: a view name, one source column and two
        ' Nothing arguments. A new view column follows this pattern and also needs a field, a
        ' read-only property and a row view accessor.
        Me.Columns.Add(Me._BIBLIMPOST05_COMBOBOXVALUEColumn)
        ' The COMBODATE wrapper is the one non-string view column. Its field and getter are
        ' declared with the same Date type.
        Me._BIBLIMPOST05_COMBODATEColumn = New ModelColumn(Of Date, Date)("BIBLIMPOST05_COMBODATE", bIBLIMPOST05Table.COMBODATEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._BIBLIMPOST05_COMBODATEColumn)
        Me._BIBLIMPOST05_COMBOCOMMENTColumn = New ModelColumn(Of String, String)("BIBLIMPOST05_COMBOCOMMENT", bIBLIMPOST05Table.COMBOCOMMENTColumn, Nothing, Nothing)
        Me.Columns.Add(Me._BIBLIMPOST05_COMBOCOMMENTColumn)

        ' Only VALUE through VALUE23 of this table are carried into the view. PKEY, REFPKEY and
        ' IDX have no view column here, and neither do ¤RowIdentifier or the ColFunction tags.
        Me._COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", cOMBOBOXDEFTable.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUEColumn)
        Me._COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", cOMBOBOXDEFTable.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUEFICColumn)
        Me._COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", cOMBOBOXDEFTable.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUEQMODEColumn)
        Me._COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", cOMBOBOXDEFTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
        Me._COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", cOMBOBOXDEFTable.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUEDBColumn)
        ' From here on, each view column name is the table prefix plus the source field name
        ' without Column. For example, VALUE1Column becomes COMBOBOXDEF_VALUE1, and the row view
        ' property carries that same name.
        Me._COMBOBOXDEF_VALUE1Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE1", cOMBOBOXDEFTable.VALUE1Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE1Column)
        Me._COMBOBOXDEF_VALUE2Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE2", cOMBOBOXDEFTable.VALUE2Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE2Column)
        Me._COMBOBOXDEF_VALUE3Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE3", cOMBOBOXDEFTable.VALUE3Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE3Column)
        Me._COMBOBOXDEF_VALUE4Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE4", cOMBOBOXDEFTable.VALUE4Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE4Column)
        Me._COMBOBOXDEF_VALUE5Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE5", cOMBOBOXDEFTable.VALUE5Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE5Column)
        Me._COMBOBOXDEF_VALUE6Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE6", cOMBOBOXDEFTable.VALUE6Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE6Column)
        Me._COMBOBOXDEF_VALUE7Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE7", cOMBOBOXDEFTable.VALUE7Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE7Column)
        Me._COMBOBOXDEF_VALUE8Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE8", cOMBOBOXDEFTable.VALUE8Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE8Column)
        Me._COMBOBOXDEF_VALUE9Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE9", cOMBOBOXDEFTable.VALUE9Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE9Column)
        Me._COMBOBOXDEF_VALUE10Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE10", cOMBOBOXDEFTable.VALUE10Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE10Column)
        Me._COMBOBOXDEF_VALUE11Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE11", cOMBOBOXDEFTable.VALUE11Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE11Column)
        Me._COMBOBOXDEF_VALUE12Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE12", cOMBOBOXDEFTable.VALUE12Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE12Column)
        Me._COMBOBOXDEF_VALUE13Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE13", cOMBOBOXDEFTable.VALUE13Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE13Column)
        Me._COMBOBOXDEF_VALUE14Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE14", cOMBOBOXDEFTable.VALUE14Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE14Column)
        Me._COMBOBOXDEF_VALUE15Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE15", cOMBOBOXDEFTable.VALUE15Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE15Column)
        Me._COMBOBOXDEF_VALUE16Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE16", cOMBOBOXDEFTable.VALUE16Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE16Column)
        Me._COMBOBOXDEF_VALUE17Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE17", cOMBOBOXDEFTable.VALUE17Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE17Column)
        Me._COMBOBOXDEF_VALUE18Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE18", cOMBOBOXDEFTable.VALUE18Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE18Column)
        Me._COMBOBOXDEF_VALUE19Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE19", cOMBOBOXDEFTable.VALUE19Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE19Column)
        Me._COMBOBOXDEF_VALUE20Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE20", cOMBOBOXDEFTable.VALUE20Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE20Column)
        Me._COMBOBOXDEF_VALUE21Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE21", cOMBOBOXDEFTable.VALUE21Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE21Column)
        Me._COMBOBOXDEF_VALUE22Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE22", cOMBOBOXDEFTable.VALUE22Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE22Column)
        ' VALUE23 is the last COMBOBOXDEF wrapper; the row view accessor COMBOBOXDEF_VALUE23 reads
        ' this field.
        Me._COMBOBOXDEF_VALUE23Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE23", cOMBOBOXDEFTable.VALUE23Column, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE23Column)

        ' The five COMBOVARFIELD columns mirror the first five COMBOBOXDEF columns one for one, in
        ' the same order.
        Me._COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", cOMBOVARFIELDTable.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOVARFIELD_VALUEColumn)
        Me._COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", cOMBOVARFIELDTable.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOVARFIELD_VALUEFICColumn)
        Me._COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", cOMBOVARFIELDTable.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOVARFIELD_VALUEQMODEColumn)
        Me._COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", cOMBOVARFIELDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
        ' This is the last column added. Once CreateColumns returns normally, every view column
        ' field declared above is set.
        Me._COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", cOMBOVARFIELDTable.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(Me._COMBOVARFIELD_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' This returns the column CreateColumns built, and Nothing before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property BIBLIMPOST05_COMBOBOXVALUEColumn As ModelColumn(Of String, String)
        Get
            Return Me._BIBLIMPOST05_COMBOBOXVALUEColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPOST05_COMBODATEColumn As ModelColumn(Of Date, Date)
        Get
            Return Me._BIBLIMPOST05_COMBODATEColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPOST05_COMBOCOMMENTColumn As ModelColumn(Of String, String)
        Get
            Return Me._BIBLIMPOST05_COMBOCOMMENTColumn
        End Get
    End Property

    ''' <summary>
    ''' The row view accessors pass these fields to Get and Set. The fields are Protected, so a
    ''' derived class can reassign one after CreateColumns; that would redirect those accessors
    ''' while Me.Columns still holds the column added earlier.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' This returns the view wrapper, not the table's VALUE1Column field with a similar name. The
    ''' table's field is reached on a COMBOBOXDEFTable instance instead.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE3Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE4Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE4Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE5Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE6Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE6Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE7Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE7Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE8Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE8Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE9Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE9Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE10Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE10Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE11Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE11Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE12Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE12Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE13Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE13Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE14Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE14Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE15Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE15Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE16Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE16Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE17Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE17Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE18Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE18Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE19Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE19Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE20Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE20Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE21Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE21Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE22Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE23Column
        End Get
    End Property

    ''' <summary>
    ''' These five getters return the COMBOVARFIELD wrappers that the COMBOVARFIELD_ accessors in
    ''' COMBOBOXDEFRowView read and write.
    ''' </summary>
    Public ReadOnly Property COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return Me._COMBOVARFIELD_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return Me._COMBOVARFIELD_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return Me._COMBOVARFIELD_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return Me._COMBOVARFIELD_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return Me._COMBOVARFIELD_VALUEDBColumn
        End Get
    End Property


    ''' <summary>
    ''' The base call runs first with the given loadable, then BIBLIMPOST05 and COMBOVARFIELD are
    ''' registered in that order. Each entry is cast to ILoadable, so a table under either name that
    ''' does not implement it makes DirectCast throw InvalidCastException.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(ByVal loadable As ILoadable)
        MyBase.AddLoadedHandler(loadable)
        ' The view takes columns from BIBLIMPOST05 and COMBOVARFIELD as well as from its own
        ' table. So besides the loadable passed in, both of those tables go through the same
        ' registration. A further source table added in CreateColumns would need a line here as
        ' well.
        ObroFen.Data.ModelView.AddLoadedHandler(Me, DirectCast(Me.Tables.Value("BIBLIMPOST05"), ILoadable))
        ' This method reads Me.Tables, whereas CreateColumns reads _tables. The same table names
        ' are used in both places.
        ObroFen.Data.ModelView.AddLoadedHandler(Me, DirectCast(Me.Tables.Value("COMBOVARFIELD"), ILoadable))

    End Sub


    ''' <summary>
    ''' Each call builds a new COMBOBOXDEFRowView over the given row, with Me passed in as its view.
    ''' The row view accessors cast their container to COMBOBOXDEFView.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' innerRow must be a COMBOBOXDEFRow. Any other row type makes DirectCast throw
        ' InvalidCastException.
        Return New COMBOBOXDEFView.COMBOBOXDEFRowView(Me, DirectCast(innerRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow))
    End Function


    ''' <summary>
    ''' This must name the type NewRow returns. The table's RowType names the inner COMBOBOXDEFRow
    ''' instead.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(COMBOBOXDEFView.COMBOBOXDEFRowView)
        End Get
    End Property

End Class
End Namespace
