' Defines a model view over a table whose rows sit under a P5ADRS table and each own four
' single-value child tables: VGARTGR05BER, ABRCDBER, PREISNLBER and HINWBER. All of these build on
' the ObroFen model table and view classes. The parent table first adds its columns, then creates
' the four child tables with itself as parent, then links each child's REFPKEY to its own PKEY
' through named relations, and only then calls InitClass. A row reaches each child's value through
' a *_Row property that finds the child row by REFPKEY, or creates and adds one with a fresh GUID
' key, so merely reading a value can add rows. The view class turns the four child tables into
' twenty prefixed string columns built in CreateColumns, and its row view exposes those columns as
' properties whose display names match the row's value/description pairs.
Option Explicit On
Option Strict On

Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports PatConstants

Namespace BaseTypes.PW.ADRS
#Region "BV_VGARTGR05BER"

Partial Public Class BV_VGARTGR05BERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Parent-side table holding IDX, PKEY and REFPKEY per row and owning the four child tables.
    ''' Its TableKind is CorrespondsToChilds, while each of the four child tables below returns
    ''' RepresentsData.
    ''' </summary>
    Public Class BV_VGARTGR05BERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Integer column whose default is 0; a row keeps that value until the IDX property is set.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

        ''' <summary>
        ''' PKEY is the column flagged IsPKey, and its value is what each child table's REFPKEY is
        ''' matched against, both in the relations below and in the row's *_Row lookups.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY is not used by any relation created in this table; it is only read and written
        ''' through the row's REFPKEY property.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

        ''' <summary>
        ''' Parameterless constructor, called only by Clone in this class. Unlike the public
        ''' constructor it creates no child tables and no relations, so a table built this way has
        ''' nothing for Me.Column(childName, ...) or the row's *_Row getters to find.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_VGARTGR05BER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Normal constructor for use under a P5ADRS table. The order matters: the columns must
        ''' exist before CreateRelation asks for PKEY, the child tables must exist before
        ''' Me.Column(childName, "REFPKEY") can resolve them, and InitClass runs last, once the full
        ''' structure is in place.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
            MyBase.New("BV_VGARTGR05BER", parentTable)
            AddColumns()
            CreateChildTables()
            ' Each relation is named BV_VGARTGR05BER_<child> and ties this table's PKEY to that
            ' child's REFPKEY. The four calls differ only in the child name, so adding a child
            ' needs a new table class, a line in CreateChildTables and a matching relation here,
            ' all using the same name string.
            Me.CreateRelation("BV_VGARTGR05BER_VGARTGR05BER", Me.Columns.Column("PKEY"), Me.Column("VGARTGR05BER", "REFPKEY"), True)
            Me.CreateRelation("BV_VGARTGR05BER_ABRCDBER", Me.Columns.Column("PKEY"), Me.Column("ABRCDBER", "REFPKEY"), True)
            Me.CreateRelation("BV_VGARTGR05BER_PREISNLBER", Me.Columns.Column("PKEY"), Me.Column("PREISNLBER", "REFPKEY"), True)
            Me.CreateRelation("BV_VGARTGR05BER_HINWBER", Me.Columns.Column("PKEY"), Me.Column("HINWBER", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds an empty copy through the protected parameterless constructor and copies only the
        ''' Expressions and ExtendedProperties collections. This method copies no rows, and because
        ''' that constructor skips CreateChildTables, the copy has no child tables or relations.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim tbl As ObroFen.Data.ModelTable
            tbl = New BV_VGARTGR05BERTable
            Me.Expressions.CopyTo(tbl.Expressions)
            ' On the target side, ExtendedProperties is reached through a cast to
            ' ModelRowContainer, while the source side reads it from Me directly.
            Me.ExtendedProperties.CopyTo(DirectCast(tbl, ModelRowContainer).ExtendedProperties)
            Return tbl
        End Function

        ''' <summary>
        ''' Registers the column fields in the order IDX, PKEY, REFPKEY. Both constructors call this
        ''' first, before anything that looks up a column by name.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
        End Sub

        ''' <summary>
        ''' Each child table is constructed with Me as its parent. The locals are never read
        ''' afterwards; later code finds the child tables again only by name, through
        ''' Me.Column(childName, ...) in the constructor and GetSafeChildTableProperties in the row.
        ''' Because the method is Overridable, a subclass that replaces it must still create tables
        ''' under the same four names, or the relations will not resolve.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim dum0 As New VGARTGR05BERTable(Me)
            Dim dum1 As New ABRCDBERTable(Me)
            Dim dum2 As New PREISNLBERTable(Me)
            Dim dum3 As New HINWBERTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses the view constructor by the runtime type of parentRow, testing in a fixed order.
        ''' Nothing gives a view over this table itself. P5ADRS row views and rows, and this table's
        ''' own row views and rows, each reach the matching constructor together with
        ''' parentRelation. For example, a P5ADRSRowView parent takes the second branch and yields a
        ''' BV_VGARTGR05BERView named P5ADRS_BV_VGARTGR05BER.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            Dim dum As ModelView
            ' Without a parent row the view is based on this table directly, and parentRelation is
            ' not used on this branch.
            If parentRow Is Nothing Then
                dum = New BV_VGARTGR05BERView(Me)
            ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
                dum = New BV_VGARTGR05BERView(DirectCast(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
            ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                dum = New BV_VGARTGR05BERView(DirectCast(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
            ElseIf TypeOf parentRow Is BV_VGARTGR05BERView.BV_VGARTGR05BERRowView Then
                ' The branches for this table's own row types create the same view class as for a
                ' P5ADRS parent; only the type of parent row passed on differs.
                dum = New BV_VGARTGR05BERView(DirectCast(parentRow, BV_VGARTGR05BERView.BV_VGARTGR05BERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow Then
                dum = New BV_VGARTGR05BERView(DirectCast(parentRow, BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow), parentRelation)
            Else
                ' Any other parent row type is left to ModelTable's own CreateView.
                dum = MyBase.CreateView(parentRelation, parentRow)
            End If

            Return dum
        End Function

        ''' <summary>
        ''' Gives each row created by NewRow an initial primary key taken from the row's
        ''' RowIdentifier, so a new row has a key before any property is set. That key is what child
        ''' rows will later carry in REFPKEY.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' set PrimaryKey
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' Creates the typed row and runs it through InitRow. The row is not added to the table
        ''' here; adding it is a separate AddRow step, as the *_Row getters show.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_VGARTGR05BERRow(Me))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_VGARTGR05BERRow)
            End Get
        End Property
        ''' <summary>
        ''' Returns CorrespondsToChilds here, in contrast to the RepresentsData returned by the four
        ''' child tables.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.CorrespondsToChilds
            End Get
        End Property

        ''' <summary>
        ''' Typed parent row. Each property casts _container to BV_VGARTGR05BERTable to reach the
        ''' column fields, so the row only works inside that table type.
        ''' </summary>
        Public Class BV_VGARTGR05BERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_VGARTGR05BERTable)
                MyBase.New(table)
            End Sub

            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(Me._container, BV_VGARTGR05BERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Changing PKEY after child rows exist cuts them off. The *_Row getters search by the
            ''' current PKEY, find nothing, and create fresh empty child rows, while the old
            ''' children keep the old REFPKEY.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, BV_VGARTGR05BERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Not consulted by any of the child lookups below, which match only on PKEY.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, BV_VGARTGR05BERTable).REFPKEYColumn, value)
                End Set
            End Property


            '##################################################################
            ' VGARTGR05 Value
            '##################################################################

            Public ReadOnly Property VGARTGR05BER_Row() As BV_VGARTGR05BERView.VGARTGR05BERTable.VGARTGR05BERRow
                Get
                    ' Find-or-create accessor for the one VGARTGR05BER row that belongs to this
                    ' row. The child table is fetched by the name string and cast, so that string
                    ' must match the name the child's constructor registers.
                    Dim dumTable As BV_VGARTGR05BERView.VGARTGR05BERTable = DirectCast(MyBase.GetSafeChildTableProperties("VGARTGR05BER"), BV_VGARTGR05BERView.VGARTGR05BERTable)

                    ' Uses the child table's index on REFPKEY to collect the rows whose REFPKEY
                    ' equals this row's PKEY. For a row with PKEY "k", only children with REFPKEY
                    ' "k" come back, possibly none.
                    Dim dumRows As ModelRowCollection = dumTable.IndexContainer.GetIndex(dumTable.REFPKEYColumn).Rows(Me.PKEY)

                    Dim dumRow As BV_VGARTGR05BERView.VGARTGR05BERTable.VGARTGR05BERRow

                    ' When there is no child yet, a new one is created, keyed and attached, so
                    ' even a plain read of VGARTGR05 or VGARTGR05_DESC adds a row to the child
                    ' table.
                    If (dumRows.Count = 0) Then
                        dumRow = DirectCast(dumTable.NewRow(), BV_VGARTGR05BERView.VGARTGR05BERTable.VGARTGR05BERRow)

                        ' The key InitRow gave the new row is replaced by a fresh GUID in the "N"
                        ' format (32 hex digits without hyphens). REFPKEY then points back to this
                        ' row; both are set before AddRow, so the row already carries its key and
                        ' its link when it enters the table.
                        dumRow.PKEY = Guid.NewGuid.ToString("N")
                        dumRow.REFPKEY = Me.PKEY

                        ' Adding the row is what lets the next call find it through the REFPKEY
                        ' index instead of creating yet another child.
                        dumTable.AddRow(dumRow)
                    Else
                        ' With one or more matches, only the first is used; further children with
                        ' the same REFPKEY are never read or written through these properties.
                        dumRow = DirectCast(dumRows(0), BV_VGARTGR05BERView.VGARTGR05BERTable.VGARTGR05BERRow)
                    End If

                    Return dumRow

                End Get
            End Property

            ''' <summary>
            ''' Code value of the VGARTGR05BER child: the getter returns VALUEDB, while
            ''' VGARTGR05_DESC returns VALUE from the same row.
            ''' </summary>
            Public Property VGARTGR05() As String
                Get
                    Return Me.VGARTGR05BER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim dumRow As VGARTGR05BERTable.VGARTGR05BERRow = Me.VGARTGR05BER_Row

                    ' Writes only when CommonFunctions.Compare.String says the stored VALUEDB
                    ' differs, and then sets VALUE to the same string. Example: with VALUEDB "A"
                    ' and VALUE "Alpha", setting "B" makes both "B"; setting "A" instead writes
                    ' nothing, and VALUE stays "Alpha".
                    If Not CommonFunctions.Compare.String.Invoke(dumRow.VALUEDB, value) Then
                        dumRow.VALUEDB = value
                        dumRow.VALUE = value
                    End If
                    dumRow = Nothing
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE rather than VALUEDB. There is no setter, so VALUE changes only through
            ''' the VGARTGR05 setter or by writing the child row directly.
            ''' </summary>
            Public ReadOnly Property VGARTGR05_DESC() As String
                Get
                    Return Me.VGARTGR05BER_Row.VALUE
                End Get
            End Property

            '##################################################################
            ' ABRCD Value
            '##################################################################

            Public ReadOnly Property ABRCDBER_Row() As BV_VGARTGR05BERView.ABRCDBERTable.ABRCDBERRow
                Get
                    ' Same find-or-create pattern as VGARTGR05BER_Row, applied to the ABRCDBER
                    ' child table, which is looked up by that exact name.
                    Dim dumTable As BV_VGARTGR05BERView.ABRCDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ABRCDBER"), BV_VGARTGR05BERView.ABRCDBERTable)

                    ' Only children whose REFPKEY equals this row's current PKEY are found.
                    Dim dumRows As ModelRowCollection = dumTable.IndexContainer.GetIndex(dumTable.REFPKEYColumn).Rows(Me.PKEY)

                    Dim dumRow As BV_VGARTGR05BERView.ABRCDBERTable.ABRCDBERRow

                    ' As with the other accessors, reading ABRCD or ABRCD_DESC on a row with no
                    ' ABRCDBER child inserts one.
                    If (dumRows.Count = 0) Then
                        dumRow = DirectCast(dumTable.NewRow(), BV_VGARTGR05BERView.ABRCDBERTable.ABRCDBERRow)

                        ' The GUID replaces the key InitRow set, and REFPKEY ties the new child to
                        ' this row before AddRow.
                        dumRow.PKEY = Guid.NewGuid.ToString("N")
                        dumRow.REFPKEY = Me.PKEY

                        dumTable.AddRow(dumRow)
                    Else
                        ' Duplicates are ignored: only the first matching ABRCDBER row is ever
                        ' used.
                        dumRow = DirectCast(dumRows(0), BV_VGARTGR05BERView.ABRCDBERTable.ABRCDBERRow)
                    End If

                    Return dumRow

                End Get
            End Property

            ''' <summary>
            ''' VALUEDB carries the code; ABRCD_DESC returns VALUE from the same child row.
            ''' </summary>
            Public Property ABRCD() As String
                Get
                    Return Me.ABRCDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim dumRow As ABRCDBERTable.ABRCDBERRow = Me.ABRCDBER_Row

                    ' Same change check as VGARTGR05: when VALUEDB is unchanged, VALUE is left
                    ' untouched as well, even if the two differ.
                    If Not CommonFunctions.Compare.String.Invoke(dumRow.VALUEDB, value) Then
                        dumRow.VALUEDB = value
                        dumRow.VALUE = value
                    End If
                    dumRow = Nothing
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE, which the ABRCD setter overwrites with the code whenever the code
            ''' changes.
            ''' </summary>
            Public ReadOnly Property ABRCD_DESC() As String
                Get
                    Return Me.ABRCDBER_Row.VALUE
                End Get
            End Property

            '##################################################################
            ' PREISNL Value
            '##################################################################

            Public ReadOnly Property PREISNLBER_Row() As BV_VGARTGR05BERView.PREISNLBERTable.PREISNLBERRow
                Get
                    ' Find-or-create accessor for the PREISNLBER child, following the same steps
                    ' as the other three.
                    Dim dumTable As BV_VGARTGR05BERView.PREISNLBERTable = DirectCast(MyBase.GetSafeChildTableProperties("PREISNLBER"), BV_VGARTGR05BERView.PREISNLBERTable)

                    ' Matches children by REFPKEY against the current PKEY, so the result follows
                    ' any later change to PKEY.
                    Dim dumRows As ModelRowCollection = dumTable.IndexContainer.GetIndex(dumTable.REFPKEYColumn).Rows(Me.PKEY)

                    Dim dumRow As BV_VGARTGR05BERView.PREISNLBERTable.PREISNLBERRow

                    ' A missing PREISNLBER child is created on first access, whether that access
                    ' is a read or a write.
                    If (dumRows.Count = 0) Then
                        dumRow = DirectCast(dumTable.NewRow(), BV_VGARTGR05BERView.PREISNLBERTable.PREISNLBERRow)

                        ' Fresh GUID key and back-reference to this row, both set before the row
                        ' is added.
                        dumRow.PKEY = Guid.NewGuid.ToString("N")
                        dumRow.REFPKEY = Me.PKEY

                        dumTable.AddRow(dumRow)
                    Else
                        ' With several PREISNLBER rows for the same PKEY, the one at index 0 wins.
                        dumRow = DirectCast(dumRows(0), BV_VGARTGR05BERView.PREISNLBERTable.PREISNLBERRow)
                    End If

                    Return dumRow

                End Get
            End Property

            ''' <summary>
            ''' Getter returns VALUEDB; PREISNL_DESC returns VALUE.
            ''' </summary>
            Public Property PREISNL() As String
                Get
                    Return Me.PREISNLBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim dumRow As PREISNLBERTable.PREISNLBERRow = Me.PREISNLBER_Row

                    ' Writes both VALUEDB and VALUE only when the compared VALUEDB differs from
                    ' the new value.
                    If Not CommonFunctions.Compare.String.Invoke(dumRow.VALUEDB, value) Then
                        dumRow.VALUEDB = value
                        dumRow.VALUE = value
                    End If
                    dumRow = Nothing
                End Set
            End Property

            ''' <summary>
            ''' Read-only view of VALUE on the PREISNLBER child; reading it can create that child.
            ''' </summary>
            Public ReadOnly Property PREISNL_DESC() As String
                Get
                    Return Me.PREISNLBER_Row.VALUE
                End Get
            End Property

            '##################################################################
            ' HINW Value
            '##################################################################

            Public ReadOnly Property HINWBER_Row() As BV_VGARTGR05BERView.HINWBERTable.HINWBERRow
                Get
                    ' Find-or-create accessor for the HINWBER child, the last of the four and
                    ' identical in structure to the others.
                    Dim dumTable As BV_VGARTGR05BERView.HINWBERTable = DirectCast(MyBase.GetSafeChildTableProperties("HINWBER"), BV_VGARTGR05BERView.HINWBERTable)

                    ' Index lookup on REFPKEY for children linked to this row's PKEY.
                    Dim dumRows As ModelRowCollection = dumTable.IndexContainer.GetIndex(dumTable.REFPKEYColumn).Rows(Me.PKEY)

                    Dim dumRow As BV_VGARTGR05BERView.HINWBERTable.HINWBERRow

                    ' No HINWBER child yet, so one is created and added; any later call then finds
                    ' this row instead.
                    If (dumRows.Count = 0) Then
                        dumRow = DirectCast(dumTable.NewRow(), BV_VGARTGR05BERView.HINWBERTable.HINWBERRow)

                        ' The GUID key is independent of this row's PKEY; only REFPKEY carries the
                        ' link.
                        dumRow.PKEY = Guid.NewGuid.ToString("N")
                        dumRow.REFPKEY = Me.PKEY

                        dumTable.AddRow(dumRow)
                    Else
                        ' Only the first match is returned.
                        dumRow = DirectCast(dumRows(0), BV_VGARTGR05BERView.HINWBERTable.HINWBERRow)
                    End If

                    Return dumRow

                End Get
            End Property

            ''' <summary>
            ''' Code value from VALUEDB; HINW_DESC returns VALUE.
            ''' </summary>
            Public Property HINW() As String
                Get
                    Return Me.HINWBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim dumRow As HINWBERTable.HINWBERRow = Me.HINWBER_Row

                    ' Unchanged input leaves the child row untouched; a changed value writes
                    ' VALUEDB and copies the same string into VALUE.
                    If Not CommonFunctions.Compare.String.Invoke(dumRow.VALUEDB, value) Then
                        dumRow.VALUEDB = value
                        dumRow.VALUE = value
                    End If
                    dumRow = Nothing
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE from the HINWBER child, creating the child if it is missing.
            ''' </summary>
            Public ReadOnly Property HINW_DESC() As String
                Get
                    Return Me.HINWBER_Row.VALUE
                End Get
            End Property

        End Class ' BV_VGARTGR05BERRow
    End Class ' BV_VGARTGR05BERTable


    ''' <summary>
    ''' Child table for VGARTGR05BER values, each row linked to a parent row through REFPKEY.
    ''' ABRCDBERTable, PREISNLBERTable and HINWBERTable repeat this layout with the same eight
    ''' columns and differ only in their table and class names.
    ''' </summary>
    Public Class VGARTGR05BERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the key column, which the parent's VGARTGR05BER_Row fills with a GUID. REFPKEY
        ''' must equal the owning parent row's PKEY, because both the parent relation and the index
        ''' lookup match on it.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' VALUE and VALUEDB are the two strings the parent row exposes, as VGARTGR05_DESC and
        ''' VGARTGR05. VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are reached only through this row
        ''' class or the matching view columns.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Used only by Clone in this class; it does not attach the table to any parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("VGARTGR05BER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches the table to the given BV_VGARTGR05BERTable under the name VGARTGR05BER, the
        ''' name used by the parent's relation, by GetSafeChildTableProperties and by the view's
        ''' CreateColumns.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_VGARTGR05BERTable)
            MyBase.New("VGARTGR05BER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Copies only expressions and extended properties into a parentless, empty table built
        ''' with the protected constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim tbl As ObroFen.Data.ModelTable
            tbl = New VGARTGR05BERTable
            Me.Expressions.CopyTo(tbl.Expressions)
            Me.ExtendedProperties.CopyTo(DirectCast(tbl, ModelRowContainer).ExtendedProperties)
            Return tbl
        End Function

        ''' <summary>
        ''' Registers all eight columns in a fixed order, starting with PKEY and REFPKEY.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Sets an initial primary key from RowIdentifier. When the row is created through the
        ''' parent's VGARTGR05BER_Row, that getter immediately replaces this key with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' set PrimaryKey
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' Returns an unattached row; callers must add it to the table themselves, as the parent's
        ''' accessor does.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New VGARTGR05BERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(VGARTGR05BERRow)
            End Get
        End Property

        ''' <summary>
        ''' RepresentsData, unlike the parent table's CorrespondsToChilds.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.RepresentsData
            End Get
        End Property

        ''' <summary>
        ''' Typed child row; every accessor casts _container to VGARTGR05BERTable.
        ''' </summary>
        Public Class VGARTGR05BERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As VGARTGR05BERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(Me._container, VGARTGR05BERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, VGARTGR05BERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(Me._container, VGARTGR05BERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, VGARTGR05BERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(Me._container, VGARTGR05BERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(Me._container, VGARTGR05BERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Description text. The parent's VGARTGR05 setter copies the code into this column
            ''' each time VALUEDB changes.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(Me._container, VGARTGR05BERTable).VALUEColumn)
                End Get
                Set(ByVal newValue As String)
                    Me.Set(DirectCast(Me._container, VGARTGR05BERTable).VALUEColumn, newValue)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(Me._container, VGARTGR05BERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, VGARTGR05BERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(Me._container, VGARTGR05BERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, VGARTGR05BERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(Me._container, VGARTGR05BERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, VGARTGR05BERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Code value; the parent setter compares it before writing anything to this row.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(Me._container, VGARTGR05BERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, VGARTGR05BERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class ' VGARTGR05BERRow
    End Class ' VGARTGR05BERTable

    ''' <summary>
    ''' Same structure and behaviour as VGARTGR05BERTable, registered under the name ABRCDBER.
    ''' </summary>
    Public Class ABRCDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("ABRCDBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The name ABRCDBER must match the strings used in the parent's relation, in ABRCDBER_Row
        ''' and in CreateColumns.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_VGARTGR05BERTable)
            MyBase.New("ABRCDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim tbl As ObroFen.Data.ModelTable
            tbl = New ABRCDBERTable
            Me.Expressions.CopyTo(tbl.Expressions)
            Me.ExtendedProperties.CopyTo(DirectCast(tbl, ModelRowContainer).ExtendedProperties)
            Return tbl
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' The initial RowIdentifier key is replaced by a GUID when the row is created through the
        ''' parent's ABRCDBER_Row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' set PrimaryKey
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' Creates the row without adding it; ABRCDBER_Row performs the AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ABRCDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ABRCDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.RepresentsData
            End Get
        End Property

        ''' <summary>
        ''' Typed row; every accessor casts _container to ABRCDBERTable.
        ''' </summary>
        Public Class ABRCDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ABRCDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ABRCDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, ABRCDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ABRCDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, ABRCDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(Me._container, ABRCDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(Me._container, ABRCDBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Description written by the parent's ABRCD setter together with VALUEDB.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ABRCDBERTable).VALUEColumn)
                End Get
                Set(ByVal newValue As String)
                    Me.Set(DirectCast(Me._container, ABRCDBERTable).VALUEColumn, newValue)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ABRCDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, ABRCDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ABRCDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, ABRCDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ABRCDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, ABRCDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Code value compared by the ABRCD setter before any write.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ABRCDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, ABRCDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class ' ABRCDBERRow
    End Class ' ABRCDBERTable

    ''' <summary>
    ''' Same structure as VGARTGR05BERTable, registered under the name PREISNLBER.
    ''' </summary>
    Public Class PREISNLBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("PREISNLBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Registers the table under PREISNLBER, the name the parent looks up in PREISNLBER_Row and
        ''' the view looks up in CreateColumns.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_VGARTGR05BERTable)
            MyBase.New("PREISNLBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Like the other child tables, the copy is empty and parentless.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim tbl As ObroFen.Data.ModelTable
            tbl = New PREISNLBERTable
            Me.Expressions.CopyTo(tbl.Expressions)
            Me.ExtendedProperties.CopyTo(DirectCast(tbl, ModelRowContainer).ExtendedProperties)
            Return tbl
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' The key from RowIdentifier is temporary for rows created by PREISNLBER_Row, which
        ''' overwrites it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' set PrimaryKey
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New PREISNLBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(PREISNLBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.RepresentsData
            End Get
        End Property

        ''' <summary>
        ''' Typed row; every accessor casts _container to PREISNLBERTable.
        ''' </summary>
        Public Class PREISNLBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As PREISNLBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(Me._container, PREISNLBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, PREISNLBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(Me._container, PREISNLBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, PREISNLBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(Me._container, PREISNLBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(Me._container, PREISNLBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Kept equal to VALUEDB by the PREISNL setter whenever the code changes.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(Me._container, PREISNLBERTable).VALUEColumn)
                End Get
                Set(ByVal newValue As String)
                    Me.Set(DirectCast(Me._container, PREISNLBERTable).VALUEColumn, newValue)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(Me._container, PREISNLBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, PREISNLBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(Me._container, PREISNLBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, PREISNLBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(Me._container, PREISNLBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, PREISNLBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(Me._container, PREISNLBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, PREISNLBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class ' PREISNLBERRow
    End Class ' PREISNLBERTable

    ''' <summary>
    ''' Same structure as VGARTGR05BERTable, registered under the name HINWBER.
    ''' </summary>
    Public Class HINWBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("HINWBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Registers the table under HINWBER, the name the parent's relation, HINWBER_Row and
        ''' CreateColumns rely on.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_VGARTGR05BERTable)
            MyBase.New("HINWBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim tbl As ObroFen.Data.ModelTable
            tbl = New HINWBERTable
            Me.Expressions.CopyTo(tbl.Expressions)
            Me.ExtendedProperties.CopyTo(DirectCast(tbl, ModelRowContainer).ExtendedProperties)
            Return tbl
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Initial key from RowIdentifier, replaced by a GUID when the row is created through
        ''' HINWBER_Row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' set PrimaryKey
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New HINWBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(HINWBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.RepresentsData
            End Get
        End Property

        ''' <summary>
        ''' Typed row; every accessor casts _container to HINWBERTable.
        ''' </summary>
        Public Class HINWBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As HINWBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(Me._container, HINWBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, HINWBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(Me._container, HINWBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, HINWBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(Me._container, HINWBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(Me._container, HINWBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Overwritten with the code by the HINW setter whenever VALUEDB changes.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(Me._container, HINWBERTable).VALUEColumn)
                End Get
                Set(ByVal newValue As String)
                    Me.Set(DirectCast(Me._container, HINWBERTable).VALUEColumn, newValue)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(Me._container, HINWBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, HINWBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(Me._container, HINWBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, HINWBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(Me._container, HINWBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, HINWBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(Me._container, HINWBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, HINWBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class ' HINWBERRow
    End Class ' HINWBERTable

    Partial Public Class BV_VGARTGR05BERRowView
        Inherits ModelRowView

        ' VGARTGR05BER
#Region "ModelColumn VGARTGR05BER_VALUE"

        ''' <summary>
        ''' Displayed as VGARTGR05BER_DESC, which matches the parent row, where VGARTGR05_DESC also
        ''' reads VALUE. Every property in this row view casts _container to BV_VGARTGR05BERView and
        ''' uses a column field that stays Nothing until CreateColumns has run.
        ''' </summary>
        <System.ComponentModel.DisplayName("VGARTGR05BER_DESC")>
        Public Property VGARTGR05BER_VALUE() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).VGARTGR05BER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).VGARTGR05BER_VALUEColumn, value)
            End Set
        End Property

#End Region

#Region "ModelColumn VGARTGR05BER_VALUEFIC"

        ''' <summary>
        ''' Column not exposed on the typed table row; it is reachable here and directly on the
        ''' child row.
        ''' </summary>
        <System.ComponentModel.DisplayName("VGARTGR05BER_VALUEFIC")>
        Public Property VGARTGR05BER_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).VGARTGR05BER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).VGARTGR05BER_VALUEFICColumn, value)
            End Set
        End Property

#End Region

#Region "ModelColumn VGARTGR05BER_VALUEQMODE"

        <System.ComponentModel.DisplayName("VGARTGR05BER_VALUEQMODE")>
        Public Property VGARTGR05BER_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).VGARTGR05BER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).VGARTGR05BER_VALUEQMODEColumn, value)
            End Set
        End Property

#End Region

#Region "ModelColumn VGARTGR05BER_VALUEINFOCONDPARAM"

        <System.ComponentModel.DisplayName("VGARTGR05BER_VALUEINFOCONDPARAM")>
        Public Property VGARTGR05BER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).VGARTGR05BER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).VGARTGR05BER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

#End Region

#Region "ModelColumn VGARTGR05BER_VALUEDB"

        ''' <summary>
        ''' VALUEDB is displayed under the plain child name, just as the parent row's VGARTGR05
        ''' property returns VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("VGARTGR05BER")>
        Public Property VGARTGR05BER_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).VGARTGR05BER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).VGARTGR05BER_VALUEDBColumn, value)
            End Set
        End Property

#End Region

        ' ABRCDBER
#Region "ModelColumn ABRCDBER_VALUE"

        ''' <summary>
        ''' Displayed as ABRCDBER_DESC, the VALUE side of the ABRCDBER pair.
        ''' </summary>
        <System.ComponentModel.DisplayName("ABRCDBER_DESC")>
        Public Property ABRCDBER_VALUE() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).ABRCDBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).ABRCDBER_VALUEColumn, value)
            End Set
        End Property

#End Region

#Region "ModelColumn ABRCDBER_VALUEFIC"

        <System.ComponentModel.DisplayName("ABRCDBER_VALUEFIC")>
        Public Property ABRCDBER_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).ABRCDBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).ABRCDBER_VALUEFICColumn, value)
            End Set
        End Property

#End Region

#Region "ModelColumn ABRCDBER_VALUEQMODE"

        <System.ComponentModel.DisplayName("ABRCDBER_VALUEQMODE")>
        Public Property ABRCDBER_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).ABRCDBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).ABRCDBER_VALUEQMODEColumn, value)
            End Set
        End Property

#End Region

#Region "ModelColumn ABRCDBER_VALUEINFOCONDPARAM"

        <System.ComponentModel.DisplayName("ABRCDBER_VALUEINFOCONDPARAM")>
        Public Property ABRCDBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).ABRCDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).ABRCDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

#End Region

#Region "ModelColumn ABRCDBER_VALUEDB"

        ''' <summary>
        ''' Displayed as ABRCDBER, the code side that the ABRCD property also returns.
        ''' </summary>
        <System.ComponentModel.DisplayName("ABRCDBER")>
        Public Property ABRCDBER_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).ABRCDBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).ABRCDBER_VALUEDBColumn, value)
            End Set
        End Property

#End Region

        ' PREISNLBER
#Region "ModelColumn PREISNLBER_VALUE"

        ''' <summary>
        ''' Displayed as PREISNLBER_DESC, the VALUE side of the PREISNLBER pair.
        ''' </summary>
        <System.ComponentModel.DisplayName("PREISNLBER_DESC")>
        Public Property PREISNLBER_VALUE() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).PREISNLBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).PREISNLBER_VALUEColumn, value)
            End Set
        End Property

#End Region

#Region "ModelColumn PREISNLBER_VALUEFIC"

        <System.ComponentModel.DisplayName("PREISNLBER_VALUEFIC")>
        Public Property PREISNLBER_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).PREISNLBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).PREISNLBER_VALUEFICColumn, value)
            End Set
        End Property

#End Region

#Region "ModelColumn PREISNLBER_VALUEQMODE"

        <System.ComponentModel.DisplayName("PREISNLBER_VALUEQMODE")>
        Public Property PREISNLBER_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).PREISNLBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).PREISNLBER_VALUEQMODEColumn, value)
            End Set
        End Property

#End Region

#Region "ModelColumn PREISNLBER_VALUEINFOCONDPARAM"

        <System.ComponentModel.DisplayName("PREISNLBER_VALUEINFOCONDPARAM")>
        Public Property PREISNLBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).PREISNLBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).PREISNLBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

#End Region

#Region "ModelColumn PREISNLBER_VALUEDB"

        ''' <summary>
        ''' Displayed as PREISNLBER, the code that PREISNL also returns.
        ''' </summary>
        <System.ComponentModel.DisplayName("PREISNLBER")>
        Public Property PREISNLBER_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).PREISNLBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).PREISNLBER_VALUEDBColumn, value)
            End Set
        End Property

#End Region

        ' HINWBER
#Region "ModelColumn HINWBER_VALUE"

        ''' <summary>
        ''' Displayed as HINWBER_DESC, the VALUE side of the HINWBER pair.
        ''' </summary>
        <System.ComponentModel.DisplayName("HINWBER_DESC")>
        Public Property HINWBER_VALUE() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).HINWBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).HINWBER_VALUEColumn, value)
            End Set
        End Property

#End Region

#Region "ModelColumn HINWBER_VALUEFIC"

        <System.ComponentModel.DisplayName("HINWBER_VALUEFIC")>
        Public Property HINWBER_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).HINWBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).HINWBER_VALUEFICColumn, value)
            End Set
        End Property

#End Region

#Region "ModelColumn HINWBER_VALUEQMODE"

        <System.ComponentModel.DisplayName("HINWBER_VALUEQMODE")>
        Public Property HINWBER_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).HINWBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).HINWBER_VALUEQMODEColumn, value)
            End Set
        End Property

#End Region

#Region "ModelColumn HINWBER_VALUEINFOCONDPARAM"

        <System.ComponentModel.DisplayName("HINWBER_VALUEINFOCONDPARAM")>
        Public Property HINWBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).HINWBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).HINWBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

#End Region

#Region "ModelColumn HINWBER_VALUEDB"

        ''' <summary>
        ''' Displayed as HINWBER, the code that HINW also returns.
        ''' </summary>
        <System.ComponentModel.DisplayName("HINWBER")>
        Public Property HINWBER_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(Me._container, BV_VGARTGR05BERView).HINWBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(Me._container, BV_VGARTGR05BERView).HINWBER_VALUEDBColumn, value)
            End Set
        End Property

#End Region

    End Class ' BV_VGARTGR05BERRowView

    ' VGARTGR05BER
    Protected _VGARTGR05BER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' View columns, five per child table and twenty in all, are assigned only in CreateColumns and
    ''' exposed through the read-only properties further down; they are Nothing until that method
    ''' runs.
    ''' </summary>
    Protected _VGARTGR05BER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VGARTGR05BER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VGARTGR05BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VGARTGR05BER_VALUEDBColumn As ModelColumn(Of String, String)

    ' ABRCDBER
    Protected _ABRCDBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The ABRCDBER group, filled by the second block of CreateColumns.
    ''' </summary>
    Protected _ABRCDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ABRCDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ABRCDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ABRCDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ' PREISNLBER
    Protected _PREISNLBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The PREISNLBER group, filled by the third block of CreateColumns.
    ''' </summary>
    Protected _PREISNLBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _PREISNLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _PREISNLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _PREISNLBER_VALUEDBColumn As ModelColumn(Of String, String)

    ' HINWBER
    Protected _HINWBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The HINWBER group, filled by the last block of CreateColumns.
    ''' </summary>
    Protected _HINWBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _HINWBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _HINWBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _HINWBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' All five constructors pass the same view name, P5ADRS_BV_VGARTGR05BER. They differ only in
    ''' what the view is based on: this constructor takes the table itself, and the others take a
    ''' parent row plus a relation.
    ''' </summary>
    Public Sub New(ByVal mt As BV_VGARTGR05BERTable)
        MyBase.New("P5ADRS_BV_VGARTGR05BER", mt)
    End Sub

    ''' <summary>
    ''' Used by the table's CreateView when the parent is a P5ADRS row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ModelRelation)
        MyBase.New("P5ADRS_BV_VGARTGR05BER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ModelRelation)
        MyBase.New("P5ADRS_BV_VGARTGR05BER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Used when the parent is a row view of this same view class.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_VGARTGR05BERView.BV_VGARTGR05BERRowView, ByVal relation As ModelRelation)
        MyBase.New("P5ADRS_BV_VGARTGR05BER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow, ByVal relation As ModelRelation)
        MyBase.New("P5ADRS_BV_VGARTGR05BER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Looks up the four child tables in _tables by name and wraps each table's VALUE, VALUEFIC,
    ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB columns in a view column named
    ''' &lt;child&gt;_&lt;column&gt;. The fields set here back both the *Column properties and
    ''' BV_VGARTGR05BERRowView.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' A table of another class under one of these names makes the DirectCast throw
        ' InvalidCastException.
        Dim vgartgr05Table As BV_VGARTGR05BERView.VGARTGR05BERTable = DirectCast(Me._tables.Value("VGARTGR05BER"), BV_VGARTGR05BERView.VGARTGR05BERTable)
        Dim abrcdTable As BV_VGARTGR05BERView.ABRCDBERTable = DirectCast(Me._tables.Value("ABRCDBER"), BV_VGARTGR05BERView.ABRCDBERTable)
        Dim preisnlTable As BV_VGARTGR05BERView.PREISNLBERTable = DirectCast(Me._tables.Value("PREISNLBER"), BV_VGARTGR05BERView.PREISNLBERTable)
        Dim hinwTable As BV_VGARTGR05BERView.HINWBERTable = DirectCast(Me._tables.Value("HINWBER"), BV_VGARTGR05BERView.HINWBERTable)

        ' VGARTGR05BER
        Me._VGARTGR05BER_VALUEColumn = New ModelColumn(Of String, String)("VGARTGR05BER_VALUE", vgartgr05Table.VALUEColumn, Nothing, Nothing)
        ' Each column is created and then added straight away, so Columns receives VALUE,
        ' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB for each child, with the children
        ' in the order VGARTGR05BER, ABRCDBER, PREISNLBER, HINWBER.
        Me.Columns.Add(Me._VGARTGR05BER_VALUEColumn)
        Me._VGARTGR05BER_VALUEFICColumn = New ModelColumn(Of String, String)("VGARTGR05BER_VALUEFIC", vgartgr05Table.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(Me._VGARTGR05BER_VALUEFICColumn)
        Me._VGARTGR05BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VGARTGR05BER_VALUEQMODE", vgartgr05Table.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._VGARTGR05BER_VALUEQMODEColumn)
        Me._VGARTGR05BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VGARTGR05BER_VALUEINFOCONDPARAM", vgartgr05Table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._VGARTGR05BER_VALUEINFOCONDPARAMColumn)
        Me._VGARTGR05BER_VALUEDBColumn = New ModelColumn(Of String, String)("VGARTGR05BER_VALUEDB", vgartgr05Table.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(Me._VGARTGR05BER_VALUEDBColumn)

        ' ABRCDBER
        Me._ABRCDBER_VALUEColumn = New ModelColumn(Of String, String)("ABRCDBER_VALUE", abrcdTable.VALUEColumn, Nothing, Nothing)
        ' ABRCDBER columns, sourced from the abrcdTable found above.
        Me.Columns.Add(Me._ABRCDBER_VALUEColumn)
        Me._ABRCDBER_VALUEFICColumn = New ModelColumn(Of String, String)("ABRCDBER_VALUEFIC", abrcdTable.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(Me._ABRCDBER_VALUEFICColumn)
        Me._ABRCDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ABRCDBER_VALUEQMODE", abrcdTable.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._ABRCDBER_VALUEQMODEColumn)
        Me._ABRCDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ABRCDBER_VALUEINFOCONDPARAM", abrcdTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._ABRCDBER_VALUEINFOCONDPARAMColumn)
        Me._ABRCDBER_VALUEDBColumn = New ModelColumn(Of String, String)("ABRCDBER_VALUEDB", abrcdTable.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(Me._ABRCDBER_VALUEDBColumn)

        ' PREISNLBER
        Me._PREISNLBER_VALUEColumn = New ModelColumn(Of String, String)("PREISNLBER_VALUE", preisnlTable.VALUEColumn, Nothing, Nothing)
        ' PREISNLBER columns, sourced from preisnlTable.
        Me.Columns.Add(Me._PREISNLBER_VALUEColumn)
        Me._PREISNLBER_VALUEFICColumn = New ModelColumn(Of String, String)("PREISNLBER_VALUEFIC", preisnlTable.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(Me._PREISNLBER_VALUEFICColumn)
        Me._PREISNLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PREISNLBER_VALUEQMODE", preisnlTable.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._PREISNLBER_VALUEQMODEColumn)
        Me._PREISNLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PREISNLBER_VALUEINFOCONDPARAM", preisnlTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._PREISNLBER_VALUEINFOCONDPARAMColumn)
        Me._PREISNLBER_VALUEDBColumn = New ModelColumn(Of String, String)("PREISNLBER_VALUEDB", preisnlTable.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(Me._PREISNLBER_VALUEDBColumn)

        ' HINWBER
        Me._HINWBER_VALUEColumn = New ModelColumn(Of String, String)("HINWBER_VALUE", hinwTable.VALUEColumn, Nothing, Nothing)
        ' HINWBER columns, sourced from hinwTable; this is the last group added.
        Me.Columns.Add(Me._HINWBER_VALUEColumn)
        Me._HINWBER_VALUEFICColumn = New ModelColumn(Of String, String)("HINWBER_VALUEFIC", hinwTable.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(Me._HINWBER_VALUEFICColumn)
        Me._HINWBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("HINWBER_VALUEQMODE", hinwTable.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._HINWBER_VALUEQMODEColumn)
        Me._HINWBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("HINWBER_VALUEINFOCONDPARAM", hinwTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._HINWBER_VALUEINFOCONDPARAMColumn)
        Me._HINWBER_VALUEDBColumn = New ModelColumn(Of String, String)("HINWBER_VALUEDB", hinwTable.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(Me._HINWBER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Read-only accessors for the fields assigned in CreateColumns; the row view's properties read
    ''' the columns through them.
    ''' </summary>
    Public ReadOnly Property VGARTGR05BER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return Me._VGARTGR05BER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property VGARTGR05BER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return Me._VGARTGR05BER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property VGARTGR05BER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return Me._VGARTGR05BER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property VGARTGR05BER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return Me._VGARTGR05BER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property VGARTGR05BER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return Me._VGARTGR05BER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' ABRCDBER accessors, same pattern as above.
    ''' </summary>
    Public ReadOnly Property ABRCDBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return Me._ABRCDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ABRCDBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return Me._ABRCDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ABRCDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return Me._ABRCDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property ABRCDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return Me._ABRCDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ABRCDBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return Me._ABRCDBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' PREISNLBER accessors, same pattern.
    ''' </summary>
    Public ReadOnly Property PREISNLBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return Me._PREISNLBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property PREISNLBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return Me._PREISNLBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property PREISNLBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return Me._PREISNLBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property PREISNLBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return Me._PREISNLBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property PREISNLBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return Me._PREISNLBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' HINWBER accessors, same pattern.
    ''' </summary>
    Public ReadOnly Property HINWBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return Me._HINWBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property HINWBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return Me._HINWBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property HINWBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return Me._HINWBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property HINWBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return Me._HINWBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property HINWBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return Me._HINWBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps an inner table row in the typed row view. The inner row must be a BV_VGARTGR05BERRow,
    ''' or the DirectCast throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_VGARTGR05BERRowView(Me, DirectCast(innerRow, BV_VGARTGR05BERTable.BV_VGARTGR05BERRow))
    End Function

    ''' <summary>
    ''' Must name the same class that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_VGARTGR05BERRowView)
        End Get
    End Property

End Class ' BV_VGARTGR05BERView
#End Region

End Namespace
