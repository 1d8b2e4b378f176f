Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.TODO

Partial Public Class COMBOBOXDEFView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' COMBOBOXDEFTable is a typed table nested in the view class: it owns the column objects,
    ''' builds rows of the nested COMBOBOXDEFRow class and, when made with a parent table, three
    ''' child value tables linked to it. Its column fields use instance field initializers. Visual
    ''' Basic runs these after MyBase.New returns and before the rest of the constructor body, so
    ''' every field already holds its column object when AddColumns runs.
    ''' </summary>
    Public Class COMBOBOXDEFTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' PKEY is the only column flagged IsPKey. InitRow fills it from the row identifier.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY is a string column with no tag and no key flag. InitRow does not fill it, and
        ''' within this table it is written only through the REFPKEY property of COMBOBOXDEFRow. A
        ''' new row therefore keeps the column's initial value until a caller sets it. The view
        ''' built in CreateColumns does not map REFPKEY.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the only integer column in the table; every other data column holds a string.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
        ''' <summary>
        ''' VALUE is the first of the five untagged columns that the view maps: VALUE, VALUEFIC,
        ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. The same five names also exist on
        ''' COMBOVARFIELDTable, and CreateColumns maps them from both tables.
        ''' </summary>
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        ''' <summary>
        ''' Like every column declared here, VALUEFIC is built with Nothing as its second
        ''' constructor argument. PKEY alone differs from the others, through its IsPKey flag.
        ''' </summary>
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        ''' <summary>
        ''' VALUEQMODE carries no ColFunction tag. The SQMODE tag goes on VALUE4 instead, so a
        ''' search by that tag finds VALUE4, not this column.
        ''' </summary>
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        ''' <summary>
        ''' The view exposes VALUEINFOCONDPARAM as COMBOBOXDEF_VALUEINFOCONDPARAM, with the caption
        ''' "VALUEINFOCONDPARAM".
        ''' </summary>
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' VALUEDB is the last untagged data column and the eighth column added. In the view its
        ''' caption is the bare table name, COMBOBOXDEF.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
        ''' <summary>
        ''' Each numbered field from VALUE1 to VALUE23 holds the column with the same number in its
        ''' name. For example, VALUE5Column is the column "VALUE5", which AddColumns tags LKEY.
        ''' Changing a field's column name without moving its tag changes which column name carries
        ''' that tag.
        ''' </summary>
        Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
        Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)
        Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3", Nothing)
        Public ReadOnly VALUE4Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE4", Nothing)
        Public ReadOnly VALUE5Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE5", Nothing)
        ''' <summary>
        ''' VALUE6 and VALUE7 are tagged VFCNTX and VFMODE. The tags are stored as plain strings,
        ''' and this table only writes them and never reads them back.
        ''' </summary>
        Public ReadOnly VALUE6Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE6", Nothing)
        Public ReadOnly VALUE7Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE7", Nothing)
        Public ReadOnly VALUE8Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE8", Nothing)
        Public ReadOnly VALUE9Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE9", Nothing)
        ''' <summary>
        ''' VALUE10 is tagged PROTECT and VALUE11 is tagged ATRTYPE; both are ordinary string
        ''' columns like the rest.
        ''' </summary>
        Public ReadOnly VALUE10Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE10", Nothing)
        Public ReadOnly VALUE11Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE11", Nothing)
        Public ReadOnly VALUE12Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE12", Nothing)
        Public ReadOnly VALUE13Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE13", Nothing)
        ''' <summary>
        ''' VALUE14 to VALUE17 carry two pairs of tags: UNITMIN and UNITMAX on 14 and 15, then
        ''' USEUNITMIN and USEUNITMAX on 16 and 17. Each USE tag therefore sits two columns after
        ''' its plain partner.
        ''' </summary>
        Public ReadOnly VALUE14Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE14", Nothing)
        Public ReadOnly VALUE15Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE15", Nothing)
        Public ReadOnly VALUE16Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE16", Nothing)
        Public ReadOnly VALUE17Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE17", Nothing)
        Public ReadOnly VALUE18Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE18", Nothing)
        Public ReadOnly VALUE19Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE19", Nothing)
        ''' <summary>
        ''' VALUE20 is tagged COLORGRADIENT and VALUE22 is tagged WITHCOLORSCALE. VALUE21, between
        ''' them, carries UNITIDVALUE.
        ''' </summary>
        Public ReadOnly VALUE20Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE20", Nothing)
        Public ReadOnly VALUE21Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE21", Nothing)
        Public ReadOnly VALUE22Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE22", Nothing)
        ''' <summary>
        ''' VALUE23, tagged ONLYONCE, is the last data column. AddColumns adds only the row
        ''' identifier after it, so VALUE23 is the 31st column and the identifier the 32nd.
        ''' </summary>
        Public ReadOnly VALUE23Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE23", Nothing)
        ''' <summary>
        ''' Clone uses this constructor. It adds the columns and calls InitClass, but it creates no
        ''' child tables and no relations, unlike the constructor that takes a parent table. A clone
        ''' therefore holds only what InitClone carries over.
        ''' </summary>
        Protected Sub New()
            MyBase.New("COMBOBOXDEF")
            ' The columns exist before InitClass runs, in both constructors.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The steps run in this order: columns, child tables, the relations that need both, and
        ''' then InitClass.
        ''' </summary>
        Public Sub New(ByVal parentTable As TODOST04View.TODOST04Table)
            MyBase.New("COMBOBOXDEF", parentTable)
            ' AddColumns is not Overridable, so every instance, whatever its class, gets the same
            ' 32 columns in the same order.
            AddColumns()
            ' CreateChildTables is Overridable, so a derived class's override runs here, inside
            ' this base constructor. At that point the derived class's own field initializers have
            ' not yet run, so such an override must not rely on fields of the derived class.
            CreateChildTables()
            ' The three relations are made only after CreateChildTables has run. Each one finds
            ' its child column by looking up the COMBOBOXDEF_VALUEST00, 01 or 02 table by name. It
            ' also needs the "¤RowIdentifier" column, which AddColumns adds last. If either call
            ' is moved below these lines, the lookups have nothing to find. Each relation gets its
            ' own "Key" extended property value, and each value must stay with the child table it
            ' was set for.
            CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = ""
            ' All three relations use the same parent column, the same child column name and True
            ' as the last argument. Only the relation name, the child table and the Key value
            ' change from one call to the next.
            CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "2290ae00d97a47ab9aff52b7e2fdee8d"
            ' Each relation name is the parent table name, an underscore and the child table name.
            ' For example, "COMBOBOXDEF" and "COMBOBOXDEF_VALUEST02" give
            ' "COMBOBOXDEF_COMBOBOXDEF_VALUEST02".
            CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "c27286a9c05549628451c778c3007c69"
            ' Here InitClass runs after the three relations exist. In the parameterless
            ' constructor it runs with columns only, so on a clone it sees none of these
            ' relations.
            InitClass()
        End Sub

        ''' <summary>
        ''' The return type is the base ModelTable, so a caller that needs the typed column fields
        ''' must cast the result to COMBOBOXDEFTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone starts from the parameterless constructor, so it has no child tables or
            ' relations of its own.
            Return InitClone(New COMBOBOXDEFTable)
        End Function

        ''' <summary>
        ''' The order of the Add calls sets each column's position: PKEY is first, VALUEDB eighth,
        ''' VALUE1 ninth, VALUE23 31st and the row identifier 32nd. Both constructors call this
        ''' method before anything else in their bodies.
        ''' </summary>
        Protected Sub AddColumns()
            ' PKEY is added first. InitRow writes the key through PrimaryKeyColumn rather than
            ' through this field.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            ' IDX sits between REFPKEY and VALUE and carries no tag. The view does not map it, so
            ' it can be reached only through COMBOBOXDEFRow.IDX.
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
            ' VALUE1 is added the same way as the columns before it. Its tag is set only after the
            ' Add call, and this add-then-tag order repeats for every numbered column below.
            Columns.Add(VALUE1Column)
            ' From here on, each numbered VALUE column gets a "ColFunction" role in its extended
            ' properties. The number alone means nothing, so a column's role lives only in this
            ' tag. Renumbering a column, or moving a tag to another column, changes which stored
            ' value plays that role, including in rows already saved. The eight columns from PKEY
            ' through VALUEDB carry no tag.
            VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
            ' VALUE2 gets INSTEADOFNULL right after VALUE1 gets NULLALLOWED, so the two tags sit
            ' on neighbouring columns.
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"
            Columns.Add(VALUE3Column)
            ' Each tag is stored exactly as written here, in upper case. Any lookup that compares
            ' tags case-sensitively must use this same spelling.
            VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"
            Columns.Add(VALUE4Column)
            ' The SQMODE tag is placed on VALUE4, not on the untagged VALUEQMODE column declared
            ' above.
            VALUE4Column.ExtendedProperties("ColFunction") = "SQMODE"
            Columns.Add(VALUE5Column)
            ' VALUE5 gets the LKEY tag. Like every tag value here, it appears on exactly one
            ' column.
            VALUE5Column.ExtendedProperties("ColFunction") = "LKEY"
            Columns.Add(VALUE6Column)
            VALUE6Column.ExtendedProperties("ColFunction") = "VFCNTX"
            Columns.Add(VALUE7Column)
            VALUE7Column.ExtendedProperties("ColFunction") = "VFMODE"
            Columns.Add(VALUE8Column)
            ' VALUE8 and VALUE9 carry two of the three WITH tags, WITHDATE and WITHREFERENCE. The
            ' third, WITHCOLORSCALE, goes on VALUE22.
            VALUE8Column.ExtendedProperties("ColFunction") = "WITHDATE"
            Columns.Add(VALUE9Column)
            VALUE9Column.ExtendedProperties("ColFunction") = "WITHREFERENCE"
            Columns.Add(VALUE10Column)
            ' VALUE10 gets PROTECT. Because properties are listed in text order, the view's row
            ' properties place VALUE10 right after VALUE1.
            VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
            Columns.Add(VALUE11Column)
            VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
            Columns.Add(VALUE12Column)
            ' UNITID here and UNITIDVALUE on VALUE21 are different tags. An exact match on
            ' "UNITID" finds only VALUE12, while a match on the prefix "UNITID" would find both
            ' columns.
            VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
            Columns.Add(VALUE13Column)
            ' UNITDECIMAL on VALUE13 directly follows UNITID on VALUE12.
            VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
            Columns.Add(VALUE14Column)
            VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"
            Columns.Add(VALUE15Column)
            VALUE15Column.ExtendedProperties("ColFunction") = "UNITMAX"
            Columns.Add(VALUE16Column)
            VALUE16Column.ExtendedProperties("ColFunction") = "USEUNITMIN"
            Columns.Add(VALUE17Column)
            VALUE17Column.ExtendedProperties("ColFunction") = "USEUNITMAX"
            Columns.Add(VALUE18Column)
            ' VALUE18 gets CURRENCYID; it is a string column like the other numbered ones.
            VALUE18Column.ExtendedProperties("ColFunction") = "CURRENCYID"
            Columns.Add(VALUE19Column)
            ' VALUE19 gets ISATTRIBUTE. Its stored value is a string, like every other numbered
            ' column.
            VALUE19Column.ExtendedProperties("ColFunction") = "ISATTRIBUTE"
            Columns.Add(VALUE20Column)
            VALUE20Column.ExtendedProperties("ColFunction") = "COLORGRADIENT"
            Columns.Add(VALUE21Column)
            ' VALUE21 gets UNITIDVALUE, nine columns after VALUE12's UNITID.
            VALUE21Column.ExtendedProperties("ColFunction") = "UNITIDVALUE"
            Columns.Add(VALUE22Column)
            VALUE22Column.ExtendedProperties("ColFunction") = "WITHCOLORSCALE"
            Columns.Add(VALUE23Column)
            ' ONLYONCE completes the set. VALUE1 to VALUE23 carry 23 tags, one per column, and no
            ' tag text repeats.
            VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"
            ' The row identifier column is added after all the data columns. It is then looked up
            ' again by the table name "COMBOBOXDEF", which must stay equal to the name passed to
            ' MyBase.New. The "IsGuidColumn" flag is set through that lookup.
            Columns.Add(New GuidColumn("¤RowIdentifier"))
            ' IsGuidColumn is stored as the Boolean True, while every ColFunction value is a
            ' string, so code reading ExtendedProperties must not assume a single value type. The
            ' two-argument Column call names the table as well as the column, the same form the
            ' constructor uses to reach the child tables' columns.
            Column("COMBOBOXDEF", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
        End Sub

        ''' <summary>
        ''' This method is overridable. An override must still create child tables named
        ''' COMBOBOXDEF_VALUEST00, 01 and 02, each with a "¤ParentRowIdentifier" column. The
        ''' parent-table constructor links to them by those names right after this call. Each child
        ''' table is given this table as its parent.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' The child tables are created in the order 00, 01, 02, which is the same order in
            ' which the constructor then relates them.
            Dim valuesTable00 As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table = New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
            Dim valuesTable01 As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table = New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
            ' Each child table class comes from its own view type, COMBOBOXDEF_VALUEST00View to
            ' COMBOBOXDEF_VALUEST02View, and each constructor here takes only the parent table.
            Dim valuesTable02 As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table = New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row, the result is a view over this whole table, and parentRelation
            ' is not used.
            If parentRow Is Nothing Then
                ' This builds a new view over Me, using the constructor that takes only the table.
                Return New COMBOBOXDEFView(Me)
            ElseIf TypeOf parentRow Is TODOST04View.TODOST04RowView Then
                Return New COMBOBOXDEFView(CType(parentRow, TODOST04View.TODOST04RowView), parentRelation)
            ElseIf TypeOf parentRow Is TODOST04View.TODOST04Table.TODOST04Row Then
                Return New COMBOBOXDEFView(CType(parentRow, TODOST04View.TODOST04Table.TODOST04Row), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                ' The parent can also belong to this same COMBOBOXDEF view, so a COMBOBOXDEF view
                ' can be nested under one of its own rows. This branch handles the row view and
                ' the next branch handles the raw row.
                Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            Else
                ' Any other parent type is left to the base class.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' InitRow changes the row it is given and then returns that same row. For example, a new
        ''' row whose RowIdentifier is g leaves here with PKEY equal to g, so two new rows have
        ''' different keys exactly when their identifiers differ.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Every row made through NewRow starts with its primary key equal to its own
            ' RowIdentifier, so new rows get distinct keys without any lookup. PKEYColumn is the
            ' only column marked IsPKey. Assigning PKEY later breaks that match between key and
            ' identifier.
            result(PrimaryKeyColumn) = result.RowIdentifier
            ' Returning the same instance lets NewRow hand the initialized row straight back to
            ' its caller.
            Return result
        End Function

        ''' <summary>
        ''' The result is typed ModelRowBase, so a caller must cast it to COMBOBOXDEFRow to reach
        ''' the typed properties. The row is constructed with Me as its table.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            ' NewRow always goes through InitRow, so a row returned from here already has PKEY
            ' set.
            Return InitRow(New COMBOBOXDEFRow(Me))
        End Function

        ''' <summary>
        ''' This reports the class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOBOXDEFTable.COMBOBOXDEFRow)
            End Get
        End Property

        ''' <summary>
        ''' TableKind is the constant BaseTable for every instance, whether it was built with a
        ''' parent table or through Clone.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.BaseTable
            End Get
        End Property

        ''' <summary>
        ''' This gives typed access to one definition row. Every property casts _container to
        ''' COMBOBOXDEFTable, so the row must belong to that table. Each accessor reads and writes
        ''' through the table's own column object, not through a column name.
        ''' </summary>
        Public Class COMBOBOXDEFRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The constructor takes only a COMBOBOXDEFTable, and NewRow passes Me. The accessors
            ''' below cast _container to COMBOBOXDEFTable to reach its column fields.
            ''' </summary>
            Public Sub New(ByVal table As COMBOBOXDEFTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' On a row from NewRow, reading PKEY returns the value InitRow stored, even though no
            ''' setter has run.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' InitRow leaves REFPKEY alone, so a new row holds the column's initial value until
            ''' this setter runs.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is read as an Integer, unlike the string properties. How a null stored value
            ''' comes back depends on the base Get.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, COMBOBOXDEFTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    ' The setter takes an Integer, so assigning Nothing to IDX stores 0, the value
                    ' Visual Basic gives Nothing for an Integer. A null cannot be written through
                    ' this property.
                    [Set](Of Integer)(CType(_container, COMBOBOXDEFTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The property is named VALUE and the setter's parameter is named value. Visual Basic
            ''' ignores case, and inside the setter the parameter hides the property, so value there
            ''' is the incoming string.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Each numbered property maps to the column field with the same number. This one reads
            ''' and writes the column tagged NULLALLOWED.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE2 reads and writes the column tagged INSTEADOFNULL, which sits next to VALUE1's
            ''' NULLALLOWED.
            ''' </summary>
            Public Property VALUE2 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE2Column, value)
                End Set
            End Property

            Public Property VALUE3 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE3Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE3Column, value)
                End Set
            End Property

            Public Property VALUE4 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE4Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE4Column, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE5 is the property for the column tagged LKEY.
            ''' </summary>
            Public Property VALUE5 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE5Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE5Column, value)
                End Set
            End Property

            Public Property VALUE6 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE6Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE6Column, value)
                End Set
            End Property

            Public Property VALUE7 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE7Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE7Column, value)
                End Set
            End Property

            Public Property VALUE8 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE8Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE8Column, value)
                End Set
            End Property

            Public Property VALUE9 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE9Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE9Column, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE10 is the property for the column tagged PROTECT.
            ''' </summary>
            Public Property VALUE10 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE10Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE10Column, value)
                End Set
            End Property

            Public Property VALUE11 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE11Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE11Column, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE12 serves the UNITID column. The UNITIDVALUE column has its own property,
            ''' VALUE21.
            ''' </summary>
            Public Property VALUE12 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE12Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE12Column, value)
                End Set
            End Property

            Public Property VALUE13 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE13Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE13Column, value)
                End Set
            End Property

            Public Property VALUE14 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE14Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE14Column, value)
                End Set
            End Property

            Public Property VALUE15 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE15Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE15Column, value)
                End Set
            End Property

            Public Property VALUE16 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE16Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE16Column, value)
                End Set
            End Property

            Public Property VALUE17 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE17Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE17Column, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE18 is the property for the column tagged CURRENCYID.
            ''' </summary>
            Public Property VALUE18 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE18Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE18Column, value)
                End Set
            End Property

            Public Property VALUE19 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE19Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE19Column, value)
                End Set
            End Property

            Public Property VALUE20 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE20Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE20Column, value)
                End Set
            End Property

            Public Property VALUE21 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE21Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE21Column, value)
                End Set
            End Property

            Public Property VALUE22 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE22Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE22Column, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE23, for the ONLYONCE column, is the last of the 31 data properties. The row
            ''' identifier column gets no typed property in this class.
            ''' </summary>
            Public Property VALUE23 As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEFTable).VALUE23Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, COMBOBOXDEFTable).VALUE23Column, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class COMBOBOXDEFRowView
        Inherits ModelRowView
        ''' <summary>
        ''' This row view gives access to the combined columns, and every property casts _container
        ''' to COMBOBOXDEFView. The DisplayName attributes set the captions that
        ''' System.ComponentModel-based binding shows. Captions do not always match property names:
        ''' COMBOBOXDEF_VALUE shows as "COMBOBOXDEF_DESC".
        ''' </summary>
        <DisplayName("COMBOBOXDEF_DESC")>
        Public Property COMBOBOXDEF_VALUE As String
            Get
                ' The view column read here is built in CreateColumns over defTable.VALUEColumn.
                ' Until CreateColumns has run, COMBOBOXDEF_VALUEColumn returns Nothing.
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn)
            End Get

            Set(ByVal value As String)
                ' CType raises InvalidCastException if _container is not a COMBOBOXDEFView. Every
                ' accessor in this class uses the same cast.
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' From here on, the captions drop the COMBOBOXDEF_ prefix, so the property
        ''' COMBOBOXDEF_VALUE1 shows as "VALUE1".
        ''' </summary>
        <DisplayName("VALUE1")>
        Public Property COMBOBOXDEF_VALUE1 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, value)
            End Set
        End Property

        ''' <summary>
        ''' The properties are declared in text order, so VALUE10 to VALUE19 come between VALUE1 and
        ''' VALUE2.
        ''' </summary>
        <DisplayName("VALUE10")>
        Public Property COMBOBOXDEF_VALUE10 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, value)
            End Set
        End Property

        <DisplayName("VALUE11")>
        Public Property COMBOBOXDEF_VALUE11 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, value)
            End Set
        End Property

        <DisplayName("VALUE12")>
        Public Property COMBOBOXDEF_VALUE12 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, value)
            End Set
        End Property

        <DisplayName("VALUE13")>
        Public Property COMBOBOXDEF_VALUE13 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, value)
            End Set
        End Property

        <DisplayName("VALUE14")>
        Public Property COMBOBOXDEF_VALUE14 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, value)
            End Set
        End Property

        <DisplayName("VALUE15")>
        Public Property COMBOBOXDEF_VALUE15 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, value)
            End Set
        End Property

        <DisplayName("VALUE16")>
        Public Property COMBOBOXDEF_VALUE16 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, value)
            End Set
        End Property

        <DisplayName("VALUE17")>
        Public Property COMBOBOXDEF_VALUE17 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, value)
            End Set
        End Property

        <DisplayName("VALUE18")>
        Public Property COMBOBOXDEF_VALUE18 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, value)
            End Set
        End Property

        <DisplayName("VALUE19")>
        Public Property COMBOBOXDEF_VALUE19 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Following that text order, VALUE2 comes after VALUE19 and before VALUE20.
        ''' </summary>
        <DisplayName("VALUE2")>
        Public Property COMBOBOXDEF_VALUE2 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, value)
            End Set
        End Property

        <DisplayName("VALUE20")>
        Public Property COMBOBOXDEF_VALUE20 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, value)
            End Set
        End Property

        <DisplayName("VALUE21")>
        Public Property COMBOBOXDEF_VALUE21 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, value)
            End Set
        End Property

        <DisplayName("VALUE22")>
        Public Property COMBOBOXDEF_VALUE22 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, value)
            End Set
        End Property

        <DisplayName("VALUE23")>
        Public Property COMBOBOXDEF_VALUE23 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, value)
            End Set
        End Property

        ''' <summary>
        ''' After VALUE23, the text order continues with VALUE3 through VALUE9.
        ''' </summary>
        <DisplayName("VALUE3")>
        Public Property COMBOBOXDEF_VALUE3 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, value)
            End Set
        End Property

        <DisplayName("VALUE4")>
        Public Property COMBOBOXDEF_VALUE4 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, value)
            End Set
        End Property

        <DisplayName("VALUE5")>
        Public Property COMBOBOXDEF_VALUE5 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, value)
            End Set
        End Property

        <DisplayName("VALUE6")>
        Public Property COMBOBOXDEF_VALUE6 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, value)
            End Set
        End Property

        <DisplayName("VALUE7")>
        Public Property COMBOBOXDEF_VALUE7 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, value)
            End Set
        End Property

        <DisplayName("VALUE8")>
        Public Property COMBOBOXDEF_VALUE8 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, value)
            End Set
        End Property

        <DisplayName("VALUE9")>
        Public Property COMBOBOXDEF_VALUE9 As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, value)
            End Set
        End Property

        ''' <summary>
        ''' The caption here is the bare table name "COMBOBOXDEF", not the property name.
        ''' </summary>
        <DisplayName("COMBOBOXDEF")>
        Public Property COMBOBOXDEF_VALUEDB As String
            Get
                ' This reads the view column that CreateColumns builds over
                ' defTable.VALUEDBColumn.
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The caption is "VALUEFIC" without a prefix. The COMBOVARFIELD version keeps its prefix,
        ''' so the two captions stay distinct.
        ''' </summary>
        <DisplayName("VALUEFIC")>
        Public Property COMBOBOXDEF_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("VALUEINFOCONDPARAM")>
        Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("VALUEQMODE")>
        Public Property COMBOBOXDEF_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' COMBOVARFIELD follows the same pattern: VALUE shows as COMBOVARFIELD_DESC, and VALUEDB
        ''' shows as COMBOVARFIELD.
        ''' </summary>
        <DisplayName("COMBOVARFIELD_DESC")>
        Public Property COMBOVARFIELD_VALUE As String
            Get
                ' This column is built over varFieldTable.VALUEColumn, so it reads the
                ' COMBOVARFIELD table, not the definition table.
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Like COMBOBOXDEF_VALUEDB, this VALUEDB property is captioned with its bare table name,
        ''' here COMBOVARFIELD.
        ''' </summary>
        <DisplayName("COMBOVARFIELD")>
        Public Property COMBOVARFIELD_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' From VALUEFIC on, the COMBOVARFIELD captions keep their prefix, so
        ''' "COMBOVARFIELD_VALUEFIC" and the definition's "VALUEFIC" never collide.
        ''' </summary>
        <DisplayName("COMBOVARFIELD_VALUEFIC")>
        Public Property COMBOVARFIELD_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
        Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("COMBOVARFIELD_VALUEQMODE")>
        Public Property COMBOVARFIELD_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("TODOST04_COMBOBOXVALUE")>
        Public Property TODOST04_COMBOBOXVALUE As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).TODOST04_COMBOBOXVALUEColumn)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).TODOST04_COMBOBOXVALUEColumn, value)
            End Set
        End Property

        <DisplayName("TODOST04_COMBOCOMMENT")>
        Public Property TODOST04_COMBOCOMMENT As String
            Get
                Return [Get](Of String)(CType(_container, COMBOBOXDEFView).TODOST04_COMBOCOMMENTColumn)
            End Get

            Set(ByVal value As String)
                [Set](Of String)(CType(_container, COMBOBOXDEFView).TODOST04_COMBOCOMMENTColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This is the only property of the view that is not a string. Its type is DateTime, a
        ''' value type, so it never returns Nothing.
        ''' </summary>
        <DisplayName("TODOST04_COMBODATE")>
        Public Property TODOST04_COMBODATE As DateTime
            Get
                ' The column read here is a ModelColumn(Of DateTime, DateTime), and it is the only
                ' view column built with a date as its fourth argument.
                Return [Get](Of DateTime)(CType(_container, COMBOBOXDEFView).TODOST04_COMBODATEColumn)
            End Get

            Set(ByVal value As DateTime)
                ' Assigning Nothing here stores DateTime.MinValue, because Nothing converts to
                ' that value for a DateTime.
                [Set](Of DateTime)(CType(_container, COMBOBOXDEFView).TODOST04_COMBODATEColumn, value)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' These fields stay Nothing until CreateColumns runs. The public properties below return them
    ''' as they are.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The numbered fields follow text order, matching the order of the row view's properties and
    ''' of CreateColumns.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE1Column As ModelColumn(Of String, String)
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
    Protected _COMBOBOXDEF_VALUE2Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE20Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE21Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE3Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE4Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE5Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE6Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE7Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE8Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE9Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE complete the 28 COMBOBOXDEF fields:
    ''' VALUE, the 23 numbered fields and these four.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Five fields map the COMBOVARFIELD table: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
    ''' VALUEQMODE. They use the same column names as the untagged definition columns the view maps.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _TODOST04_COMBOBOXVALUEColumn As ModelColumn(Of String, String)
    Protected _TODOST04_COMBOCOMMENTColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' This field's type arguments are (DateTime, DateTime), the only pair here that is not
    ''' (String, String).
    ''' </summary>
    Protected _TODOST04_COMBODATEColumn As ModelColumn(Of DateTime, DateTime)
    ''' <summary>
    ''' Every constructor passes the view name "COMBOBOXDEF". The four overloads that take a parent
    ''' row are the ones CreateView picks by parent type.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEFTable)
        ' CreateView uses this constructor when it has no parent row, passing its own table as mt.
        MyBase.New("COMBOBOXDEF", mt)
    End Sub

    Public Sub New(ByVal parentRow As TODOST04View.TODOST04RowView, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TODOST04View.TODOST04Table.TODOST04Row, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Here the parent is a row view of this same class, so a COMBOBOXDEF view is nested under one
    ''' of its own rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFRowView, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' This overload is used when CreateView receives a raw COMBOBOXDEFRow as parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        ' The key "COMBOBOXDEF" matches the table name that both COMBOBOXDEFTable constructors
        ' give the base.
        Dim defTable As COMBOBOXDEFTable = CType(_tables("COMBOBOXDEF"), COMBOBOXDEFTable)
        Dim varFieldTable As TODOST04View.COMBOVARFIELDTable = CType(_tables("COMBOVARFIELD"), TODOST04View.COMBOVARFIELDTable)
        Dim todoTable As TODOST04View.TODOST04Table = CType(_tables("TODOST04"), TODOST04View.TODOST04Table)
        ' Only VALUE, VALUE1 to VALUE23, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE of
        ' the definition table appear in the view. PKEY, REFPKEY and IDX can be reached only
        ' through COMBOBOXDEFRow.
        _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", defTable.VALUEColumn, Nothing, Nothing)
        ' The field is set first and the same reference is then added to Columns. These two steps
        ' repeat for every column below.
        Columns.Add(_COMBOBOXDEF_VALUEColumn)
        _COMBOBOXDEF_VALUE1Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE1", defTable.VALUE1Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE1Column)
        _COMBOBOXDEF_VALUE10Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE10", defTable.VALUE10Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE10Column)
        _COMBOBOXDEF_VALUE11Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE11", defTable.VALUE11Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE11Column)
        _COMBOBOXDEF_VALUE12Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE12", defTable.VALUE12Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE12Column)
        _COMBOBOXDEF_VALUE13Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE13", defTable.VALUE13Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE13Column)
        _COMBOBOXDEF_VALUE14Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE14", defTable.VALUE14Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE14Column)
        _COMBOBOXDEF_VALUE15Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE15", defTable.VALUE15Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE15Column)
        _COMBOBOXDEF_VALUE16Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE16", defTable.VALUE16Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE16Column)
        _COMBOBOXDEF_VALUE17Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE17", defTable.VALUE17Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE17Column)
        _COMBOBOXDEF_VALUE18Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE18", defTable.VALUE18Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE18Column)
        _COMBOBOXDEF_VALUE19Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE19", defTable.VALUE19Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE19Column)
        _COMBOBOXDEF_VALUE2Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE2", defTable.VALUE2Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE2Column)
        _COMBOBOXDEF_VALUE20Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE20", defTable.VALUE20Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE20Column)
        _COMBOBOXDEF_VALUE21Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE21", defTable.VALUE21Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE21Column)
        _COMBOBOXDEF_VALUE22Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE22", defTable.VALUE22Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE22Column)
        _COMBOBOXDEF_VALUE23Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE23", defTable.VALUE23Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE23Column)
        _COMBOBOXDEF_VALUE3Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE3", defTable.VALUE3Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE3Column)
        _COMBOBOXDEF_VALUE4Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE4", defTable.VALUE4Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE4Column)
        _COMBOBOXDEF_VALUE5Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE5", defTable.VALUE5Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE5Column)
        _COMBOBOXDEF_VALUE6Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE6", defTable.VALUE6Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE6Column)
        _COMBOBOXDEF_VALUE7Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE7", defTable.VALUE7Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE7Column)
        _COMBOBOXDEF_VALUE8Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE8", defTable.VALUE8Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE8Column)
        _COMBOBOXDEF_VALUE9Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE9", defTable.VALUE9Column, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUE9Column)
        ' VALUEDB and the other named columns come after VALUE9, keeping the text order used for
        ' the fields.
        _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", defTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
        _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", defTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
        _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", defTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
        _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", defTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
        ' From here the source is varFieldTable, so these five columns read the COMBOVARFIELD
        ' table. Their source names match the definition columns above, and only the prefix of the
        ' view column name tells them apart.
        _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", varFieldTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_COMBOVARFIELD_VALUEColumn)
        _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", varFieldTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_COMBOVARFIELD_VALUEDBColumn)
        _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", varFieldTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
        _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", varFieldTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
        _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", varFieldTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
        _TODOST04_COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("TODOST04_COMBOBOXVALUE", todoTable.COMBOBOXVALUEColumn, Nothing, Nothing)
        Columns.Add(_TODOST04_COMBOBOXVALUEColumn)
        _TODOST04_COMBOCOMMENTColumn = New ModelColumn(Of String, String)("TODOST04_COMBOCOMMENT", todoTable.COMBOCOMMENTColumn, Nothing, Nothing)
        Columns.Add(_TODOST04_COMBOCOMMENTColumn)
        ' The string columns pass Nothing as the fourth argument. This date column passes
        ' #1/1/0001#, which is DateTime.MinValue and the same value Nothing gives a DateTime in
        ' Visual Basic.
        _TODOST04_COMBODATEColumn = New ModelColumn(Of DateTime, DateTime)("TODOST04_COMBODATE", todoTable.COMBODATEColumn, Nothing, #1/1/0001#)
        ' The date column is the 36th and last column added.
        Columns.Add(_TODOST04_COMBODATEColumn)
    End Sub

    ''' <summary>
    ''' This returns Nothing until CreateColumns has filled the field.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
        Get
            ' The getter returns the field as it is and creates nothing on demand.
            Return _COMBOBOXDEF_VALUEColumn
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE1Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE10Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE10Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE11Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE11Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE12Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE12Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE13Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE13Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE14Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE14Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE15Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE15Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE16Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE16Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE17Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE17Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE18Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE18Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE19Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE19Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE2Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE20Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE20Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE21Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE21Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE22Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE23Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE3Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE4Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE4Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE5Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE6Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE6Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE7Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE7Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE8Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE8Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE9Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE9Column
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEDBColumn
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEFICColumn
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
        End Get

    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEQMODEColumn
        End Get

    End Property

    ''' <summary>
    ''' The COMBOVARFIELD properties return fields that CreateColumns fills from varFieldTable.
    ''' </summary>
    Public ReadOnly Property COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOVARFIELD_VALUEColumn
        End Get

    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOVARFIELD_VALUEDBColumn
        End Get

    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOVARFIELD_VALUEFICColumn
        End Get

    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
        End Get

    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOVARFIELD_VALUEQMODEColumn
        End Get

    End Property

    Public ReadOnly Property TODOST04_COMBOBOXVALUEColumn As ModelColumn(Of String, String)
        Get
            Return _TODOST04_COMBOBOXVALUEColumn
        End Get

    End Property

    Public ReadOnly Property TODOST04_COMBOCOMMENTColumn As ModelColumn(Of String, String)
        Get
            Return _TODOST04_COMBOCOMMENTColumn
        End Get

    End Property

    Public ReadOnly Property TODOST04_COMBODATEColumn As ModelColumn(Of DateTime, DateTime)
        Get
            Return _TODOST04_COMBODATEColumn
        End Get

    End Property

    Protected Overrides Sub AddLoadedHandler(ByVal loadable As ILoadable)
        MyBase.AddLoadedHandler(loadable)
        ' The table is looked up through Tables, not through _tables as in CreateColumns. CType
        ' raises InvalidCastException if the table does not implement ILoadable.
        ObroFen.Data.ModelView.AddLoadedHandler(Me, CType(Tables("COMBOVARFIELD"), ILoadable))
        ObroFen.Data.ModelView.AddLoadedHandler(Me, CType(Tables("TODOST04"), ILoadable))
    End Sub

    ''' <summary>
    ''' innerRow must be a COMBOBOXDEFRow. Any other row type makes CType raise an
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' Each call wraps innerRow in a new COMBOBOXDEFRowView, with Me as its first argument.
        Return New COMBOBOXDEFRowView(Me, CType(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
    End Function

    ''' <summary>
    ''' This reports the view's row type, while the table's RowType reports COMBOBOXDEFRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(COMBOBOXDEFRowView)
        End Get
    End Property

End Class

End Namespace
