' Defines the in-memory table for IPFDST01 records, which is nested in IPFDST01View, along with
' its COMBOVARFIELD child table and the typed row view that the view exposes. An IPFDST01Table
' built under an IPFDTable adds its columns and creates a COMBOBOXDEF and a COMBOVARFIELD child
' table. It then links each child table to its own PKEY through the child's REFPKEY column. Its
' rows read and write cells through the owning table's column fields, and they reach their child
' rows through the REFPKEY index, creating child rows on demand where an accessor allows it.
' CreateView picks an IPFDST01View constructor from the runtime type of the parent row, and
' IPFDST01RowView exposes the view's columns under DisplayName labels.
Imports System.ComponentModel
Imports PatConstants

Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Imports PO7DataClassLibrary.BaseTypes.PI.IPFD.IPFDView
Imports PO7DataClassLibrary.BaseTypes.PI.COMBOBOXDEF

Namespace BaseTypes.PI.IPFD
Partial Public Class IPFDST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Table"

    Partial Public Class IPFDST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "New"

        ''' <summary>
        ''' Used by Clone. It adds the columns but creates no child tables and no relations itself,
        ''' and it attaches the table to no parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("IPFDST01")
            ' Instance field initializers for the ReadOnly column fields run immediately after the
            ' MyBase.New call, so every column field already exists when AddColumns adds it. The
            ' base constructor runs before those initializers and cannot see them.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds a table attached under an IPFDTable parent. The order is fixed: columns come
        ''' first because the relations use PKEY, and child tables come next because CreateRelation
        ''' resolves their REFPKEY columns by table name. InitClass runs last, as it does in the
        ''' parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As IPFDTable)
            MyBase.New("IPFDST01", parentTable)
            AddColumns()
            CreateChildTables()
            ' Both relations join this table's PKEY to the child's REFPKEY, the same pairing the
            ' row accessors use for index lookups. The relation names differ in form: this one is
            ' named after the table, while the COMBOVARFIELD one carries an IPFDST01_ prefix.
            CreateRelation("COMBOBOXDEF", MyBase.Columns.Column("PKEY"), MyBase.Column("COMBOBOXDEF", "REFPKEY"), True)
            CreateRelation("IPFDST01_COMBOVARFIELD", MyBase.Columns.Column("PKEY"), MyBase.Column("COMBOVARFIELD", "REFPKEY"), True)
            InitClass()
        End Sub

#End Region

#Region "Table"

        ''' <summary>
        ''' The copy starts from the parameterless constructor, so it has no IPFDTable parent and
        ''' runs neither CreateChildTables nor CreateRelation. Anything else a clone carries comes
        ''' from InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New IPFDST01Table())
        End Function

#End Region

#Region "Columns"

        ''' <summary>
        ''' All eight column fields declared at the end of this class are added here, in the same
        ''' order as their declarations.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(COMBOBOXVALUEColumn)
            Columns.Add(COMBODATEColumn)
        End Sub

#End Region

#Region "Child Tables"

        ''' <summary>
        ''' Each child constructor receives Me as its parent table, and the locals are then dropped,
        ''' so the tie to this table is made inside those constructors. An override must still
        ''' produce child tables named COMBOBOXDEF and COMBOVARFIELD, because the constructor's
        ''' CreateRelation calls resolve them by those names right after this returns.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim boxDefTable As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
            Dim varFieldTable As New COMBOVARFIELDTable(Me)
        End Sub

#End Region

#Region "CreateView"

        ''' <summary>
        ''' Chooses the view constructor from the runtime type of parentRow. A Nothing parent gives
        ''' a top-level view over this table and ignores parentRelation. IPFD-level parents and
        ''' parents from this table's own level each go to their own overload together with
        ''' parentRelation. Any other type falls through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New IPFDST01View(Me)
            End If

            ' IPFD-level parents are tested first, with the row-view form checked before the plain
            ' table-row form.
            If TypeOf parentRow Is IPFDView.IPFDRowView Then
                Return New IPFDST01View(DirectCast(parentRow, IPFDView.IPFDRowView), parentRelation)
            End If

            If TypeOf parentRow Is IPFDView.IPFDTable.IPFDRow Then
                Return New IPFDST01View(DirectCast(parentRow, IPFDView.IPFDTable.IPFDRow), parentRelation)
            End If

            ' A parent that is itself an IPFDST01 row, as a row view or as a table row, yields an
            ' IPFDST01View nested under it.
            If TypeOf parentRow Is IPFDST01RowView Then
                Return New IPFDST01View(DirectCast(parentRow, IPFDST01RowView), parentRelation)
            End If

            If TypeOf parentRow Is IPFDST01Table.IPFDST01Row Then
                Return New IPFDST01View(DirectCast(parentRow, IPFDST01Table.IPFDST01Row), parentRelation)
            End If

            ' Only parent types not matched above reach the ModelTable default.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

#End Region

#Region "InitRow"

        ''' <summary>
        ''' Seeds the primary key cell with the row's RowIdentifier, so a row returned by NewRow
        ''' already has a key before any caller assigns PKEY. PKEYColumn is the only column here
        ''' with IsPKey set.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

#End Region

#Region "New Row"

        ''' <summary>
        ''' Returns an initialized row that is not yet in the table. Callers add it with AddRow, as
        ''' the child accessors below do with rows from their own tables.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New IPFDST01Row(Me))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow instantiates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(IPFDST01Row)
            End Get
        End Property

#End Region

#Region "TableKind"

        ''' <summary>
        ''' Marks this table as a master, in contrast to COMBOVARFIELDTable below, which reports
        ''' ttSlave.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.ttMaster
            End Get
        End Property

#End Region

#Region "Row"

        ''' <summary>
        ''' Each property casts _container to IPFDST01Table and passes that table's column field to
        ''' the base [Get]/[Set], so a row works only while its container is an IPFDST01Table. The
        ''' later members navigate to child rows whose REFPKEY equals this row's PKEY.
        ''' </summary>
        Public Class IPFDST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As IPFDST01Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Child rows in COMBOBOXDEF and COMBOVARFIELD store this value in their REFPKEY. If
            ''' PKEY changes after children exist, the index lookups below search under the new key
            ''' and no longer find them.
            ''' </summary>
            Public Property PKEY As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, IPFDST01Table).PKEYColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(DirectCast(_container, IPFDST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, IPFDST01Table).USERDATZUIDBERColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(DirectCast(_container, IPFDST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, IPFDST01Table).USERDATAENIDBERColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(DirectCast(_container, IPFDST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, IPFDST01Table).REFPKEYColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(DirectCast(_container, IPFDST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, IPFDST01Table).REFPKEYMAINColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(DirectCast(_container, IPFDST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDXColumn declares 0 as the default for this Int32 cell.
            ''' </summary>
            Public Property IDX As System.Int32
                Get
                    Return [Get](Of System.Int32)(DirectCast(_container, IPFDST01Table).IDXColumn)
                End Get
                Set(value As System.Int32)
                    [Set](Of System.Int32)(DirectCast(_container, IPFDST01Table).IDXColumn, value)
                End Set
            End Property

            Public Property COMBOBOXVALUE As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, IPFDST01Table).COMBOBOXVALUEColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(DirectCast(_container, IPFDST01Table).COMBOBOXVALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' COMBODATEColumn declares DateTime.MinValue as the default, and that value stands for
            ''' no date.
            ''' </summary>
            Public Property COMBODATE As System.DateTime
                Get
                    Return [Get](Of System.DateTime)(DirectCast(_container, IPFDST01Table).COMBODATEColumn)
                End Get
                Set(value As System.DateTime)
                    [Set](Of System.DateTime)(DirectCast(_container, IPFDST01Table).COMBODATEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Default property, so row(i) or row(i, True) returns the i-th COMBOBOXDEF child,
            ''' ordered as the REFPKEY index returns entries for this row's PKEY. Without ensureRow,
            ''' an index past the end gives Nothing. With ensureRow, the missing rows are appended
            ''' first.
            ''' </summary>
            Default Public ReadOnly Property COMBOBOXDEF_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                Get
                    Dim boxDefTable As COMBOBOXDEFView.COMBOBOXDEFTable = DirectCast(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
                    ' Finds the children through the index on the child's REFPKEY column, keyed by
                    ' this row's PKEY, instead of scanning the child table.
                    Dim rows As ModelRowCollection = boxDefTable.IndexContainer.GetIndex(boxDefTable.REFPKEYColumn).Rows(PKEY)

                    If rows.Count > rowIndex Then
                        Return DirectCast(rows(rowIndex), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                    ElseIf ensureRow = True Then
                        Dim comboBoxDefRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow = Nothing
                        Do
                            comboBoxDefRow = DirectCast(boxDefTable.NewRow(), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                            ' The GUID replaces the RowIdentifier that InitRow seeded into the
                            ' primary key.
                            comboBoxDefRow.PKEY = System.Guid.NewGuid().ToString("N")
                            comboBoxDefRow.REFPKEY = PKEY
                            comboBoxDefRow.IDX = rows.Count
                            boxDefTable.AddRow(comboBoxDefRow)
                        Loop While rows.Count <= rowIndex
                        Return comboBoxDefRow
                    End If

                    Return Nothing
                End Get
            End Property

            ''' <summary>
            ''' Every COMBOBOXDEF child of this row, typed, and empty when none has REFPKEY equal to
            ''' PKEY. Unlike the indexer, this property never creates rows.
            ''' </summary>
            Public ReadOnly Property COMBOBOXDEF_Rows As IEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                Get
                    Dim boxDefTable As COMBOBOXDEFView.COMBOBOXDEFTable = DirectCast(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
                    Dim rows As ModelRowCollection = boxDefTable.IndexContainer.GetIndex(boxDefTable.REFPKEYColumn).Rows(PKEY)
                    Return rows.AsEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)()
                End Get
            End Property

            ''' <summary>
            ''' Returns the first COMBOVARFIELD child for this PKEY. When there is none, it creates,
            ''' adds and returns one, so even a read through this getter can add a row to the child
            ''' table. If several children match, only rows(0) is used.
            ''' </summary>
            Public ReadOnly Property COMBOVARFIELD_Row As COMBOVARFIELDTable.COMBOVARFIELDRow
                Get
                    Dim varFieldTable As COMBOVARFIELDTable = DirectCast(GetSafeChildTableProperties("COMBOVARFIELD"), COMBOVARFIELDTable)
                    Dim rows As ModelRowCollection = varFieldTable.IndexContainer.GetIndex(varFieldTable.REFPKEYColumn).Rows(PKEY)

                    If rows.Count <> 0 Then
                        Return DirectCast(rows(0), COMBOVARFIELDTable.COMBOVARFIELDRow)
                    End If

                    ' IDX is not set here, unlike the numbered COMBOBOXDEF rows, and the new key
                    ' again overwrites the InitRow seed.
                    Dim newCOMBOVARFIELDRow As COMBOVARFIELDTable.COMBOVARFIELDRow = DirectCast(varFieldTable.NewRow(), COMBOVARFIELDTable.COMBOVARFIELDRow)
                    newCOMBOVARFIELDRow.PKEY = System.Guid.NewGuid().ToString("N")
                    newCOMBOVARFIELDRow.REFPKEY = PKEY
                    varFieldTable.AddRow(newCOMBOVARFIELDRow)
                    Return newCOMBOVARFIELDRow
                End Get
            End Property

            ''' <summary>
            ''' Exposes the child's VALUEDB. Reading it goes through COMBOVARFIELD_Row, so it
            ''' creates the child row when none exists yet.
            ''' </summary>
            Public Property COMBOVARFIELD As System.String
                Get
                    Return COMBOVARFIELD_Row.VALUEDB
                End Get
                Set(ByVal value As System.String)
                    ' With evaluates COMBOVARFIELD_Row once, so the comparison and both writes act
                    ' on the same child row. Both VALUEDB and VALUE are set only when
                    ' CommonFunctions.Compare.String reports a difference. An equal value leaves
                    ' both cells untouched, including a VALUE that was set separately.
                    With COMBOVARFIELD_Row
                        If CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the child's VALUE. The COMBOVARFIELD setter makes it equal to VALUEDB
            ''' whenever it changes VALUEDB, but a VALUE written directly on the child row can
            ''' differ.
            ''' </summary>
            Public ReadOnly Property COMBOVARFIELD_DESC As System.String
                Get
                    Return COMBOVARFIELD_Row.VALUE
                End Get
            End Property

        End Class

#End Region

#Region "Columns"

        ''' <summary>
        ''' Each column is created with its name and default value, and PKEY is the only one flagged
        ''' as the key. The string columns default to Nothing.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of System.String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of System.String)("USERDATAENIDBER", Nothing)
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of System.String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of System.String)("REFPKEYMAIN", Nothing)
        ''' <summary>
        ''' IDX defaults to 0, and the COMBOBOXDEF indexer writes the running child count into the
        ''' IDX column of its child rows.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of System.Int32)("IDX", 0)
        Public ReadOnly COMBOBOXVALUEColumn As New ModelColumn(Of System.String)("COMBOBOXVALUE", Nothing)
        ''' <summary>
        ''' The DateTime.MinValue default gives COMBODATE a value even when no date was ever stored.
        ''' </summary>
        Public ReadOnly COMBODATEColumn As New ModelColumn(Of System.DateTime)("COMBODATE", System.DateTime.MinValue)

#End Region

    End Class

#End Region

#Region "COMBOVARFIELD"

    Partial Public Class COMBOVARFIELDTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "New"

        ''' <summary>
        ''' Used by Clone. Like the parent table's parameterless constructor, it attaches to no
        ''' parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("COMBOVARFIELD")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches to an IPFDST01Table parent. This table defines no children of its own, so
        ''' construction is only columns and then InitClass.
        ''' </summary>
        Public Sub New(ByVal parentTable As IPFDST01Table)
            MyBase.New("COMBOVARFIELD", parentTable)
            AddColumns()
            InitClass()
        End Sub

#End Region

#Region "Table"

        ''' <summary>
        ''' The copy is built through the parameterless constructor and has no parent table unless
        ''' InitClone supplies one.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New COMBOVARFIELDTable())
        End Function

#End Region

#Region "Columns"

        ''' <summary>
        ''' Adds all eight column fields in declaration order.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

#End Region

#Region "InitRow"

        ''' <summary>
        ''' Seeds the key with RowIdentifier. IPFDST01Row.COMBOVARFIELD_Row then replaces it with a
        ''' GUID string for rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

#End Region

#Region "New Row"

        ''' <summary>
        ''' The row is returned unattached, and the parent row's COMBOVARFIELD_Row adds it with
        ''' AddRow after filling PKEY and REFPKEY.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New COMBOVARFIELDTable.COMBOVARFIELDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOVARFIELDTable.COMBOVARFIELDRow)
            End Get
        End Property

#End Region

#Region "TableKind"

        ''' <summary>
        ''' Slave kind, as opposed to the ttMaster reported by IPFDST01Table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.ttSlave
            End Get
        End Property

#End Region

#Region "Row"

        ''' <summary>
        ''' A COMBOVARFIELD row is tied to its IPFDST01 row only through REFPKEY, which holds that
        ''' row's PKEY.
        ''' </summary>
        Public Class COMBOVARFIELDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As COMBOVARFIELDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, COMBOVARFIELDTable).PKEYColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(DirectCast(_container, COMBOVARFIELDTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent table's REFPKEY index is built over this column, so COMBOVARFIELD_Row
            ''' finds this row by it.
            ''' </summary>
            Public Property REFPKEY As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, COMBOVARFIELDTable).REFPKEYColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(DirectCast(_container, COMBOVARFIELDTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As System.Int32
                Get
                    Return [Get](Of System.Int32)(DirectCast(_container, COMBOVARFIELDTable).IDXColumn)
                End Get
                Set(value As System.Int32)
                    [Set](Of System.Int32)(DirectCast(_container, COMBOVARFIELDTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Read by the parent row's COMBOVARFIELD_DESC, and the parent's COMBOVARFIELD setter
            ''' writes it together with VALUEDB.
            ''' </summary>
            Public Property VALUE As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, COMBOVARFIELDTable).VALUEColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(DirectCast(_container, COMBOVARFIELDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, COMBOVARFIELDTable).VALUEFICColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(DirectCast(_container, COMBOVARFIELDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, COMBOVARFIELDTable).VALUEQMODEColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(DirectCast(_container, COMBOVARFIELDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(DirectCast(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Backs the parent row's COMBOVARFIELD property, and a change there is the only path
            ''' shown that also rewrites VALUE.
            ''' </summary>
            Public Property VALUEDB As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(_container, COMBOVARFIELDTable).VALUEDBColumn)
                End Get
                Set(value As System.String)
                    [Set](Of System.String)(DirectCast(_container, COMBOVARFIELDTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

#Region "Columns"

        ''' <summary>
        ''' PKEY is the only key column. The string columns default to Nothing and IDX defaults to
        ''' 0.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of System.String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of System.Int32)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of System.String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of System.String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of System.String)("VALUEDB", Nothing)

#End Region

    End Class

#End Region

#Region "Row"

    Partial Public Class IPFDST01RowView
        Inherits ModelRowView

        ''' <summary>
        ''' TypeDescriptor-based consumers such as grids show the DisplayName instead of the
        ''' property name. This one matches its property, but several below do not.
        ''' </summary>
        <DisplayName("COMBOBOXVALUE")>
        Public Property COMBOBOXVALUE As System.String
            Get
                ' Every property here reads and writes through a column field of the containing
                ' IPFDST01View, reached by casting _container, and the row view keeps no values of
                ' its own.
                Return [Get](Of System.String)(CType(_container, IPFDST01View).COMBOBOXVALUEColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).COMBOBOXVALUEColumn, value)
            End Set
        End Property

        <DisplayName("COMBODATE")>
        Public Property COMBODATE As System.DateTime
            Get
                Return [Get](Of System.DateTime)(CType(_container, IPFDST01View).COMBODATEColumn)
            End Get
            Set(value As System.DateTime)
                [Set](Of System.DateTime)(CType(_container, IPFDST01View).COMBODATEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled COMBOVARFIELD_DESC although the property is COMBOVARFIELD_VALUE. This mirrors
        ''' the table row, whose COMBOVARFIELD_DESC returns the child's VALUE.
        ''' </summary>
        <DisplayName("COMBOVARFIELD_DESC")>
        Public Property COMBOVARFIELD_VALUE As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).COMBOVARFIELD_VALUEColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).COMBOVARFIELD_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOVARFIELD_VALUEFIC")>
        Public Property COMBOVARFIELD_VALUEFIC As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).COMBOVARFIELD_VALUEFICColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).COMBOVARFIELD_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("COMBOVARFIELD_VALUEQMODE")>
        Public Property COMBOVARFIELD_VALUEQMODE As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).COMBOVARFIELD_VALUEQMODEColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).COMBOVARFIELD_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
        Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled COMBOVARFIELD. On the table row, the property of that name returns the child's
        ''' VALUEDB.
        ''' </summary>
        <DisplayName("COMBOVARFIELD")>
        Public Property COMBOVARFIELD_VALUEDB As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).COMBOVARFIELD_VALUEDBColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).COMBOVARFIELD_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The COMBOBOXDEF_ group repeats the COMBOVARFIELD_ pattern: VALUE is labelled with a
        ''' _DESC suffix and VALUEDB with the bare prefix.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_DESC")>
        Public Property COMBOBOXDEF_VALUE As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).COMBOBOXDEF_VALUEColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).COMBOBOXDEF_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUEFIC")>
        Public Property COMBOBOXDEF_VALUEFIC As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).COMBOBOXDEF_VALUEFICColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).COMBOBOXDEF_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUEQMODE")>
        Public Property COMBOBOXDEF_VALUEQMODE As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).COMBOBOXDEF_VALUEQMODEColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).COMBOBOXDEF_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUEINFOCONDPARAM")>
        Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF")>
        Public Property COMBOBOXDEF_VALUEDB As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).COMBOBOXDEF_VALUEDBColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).COMBOBOXDEF_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' From here to the end, the labels are numbered COMBOBOXDEF_VALUE1 to COMBOBOXDEF_VALUE23
        ''' in declaration order instead of repeating the property names.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE1")>
        Public Property NULLALLOWED As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).NULLALLOWEDColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).NULLALLOWEDColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE2")>
        Public Property INSTEADOFNULL As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).INSTEADOFNULLColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).INSTEADOFNULLColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE3")>
        Public Property GALBETO As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).GALBETOColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).GALBETOColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE4")>
        Public Property SQMODE As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).SQMODEColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).SQMODEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE5")>
        Public Property LKEY As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).LKEYColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).LKEYColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE6")>
        Public Property VFCNTX As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).VFCNTXColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).VFCNTXColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE7")>
        Public Property VFMODE As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).VFMODEColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).VFMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Types vary inside the numbered range: Boolean from here on for several members, Int32
        ''' for ATRTYPE and UNITDECIMAL, and String for the rest.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE8")>
        Public Property WITHDATE As System.Boolean
            Get
                Return [Get](Of System.Boolean)(CType(_container, IPFDST01View).WITHDATEColumn)
            End Get
            Set(value As System.Boolean)
                [Set](Of System.Boolean)(CType(_container, IPFDST01View).WITHDATEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE9")>
        Public Property WITHREFERENCE As System.Boolean
            Get
                Return [Get](Of System.Boolean)(CType(_container, IPFDST01View).WITHREFERENCEColumn)
            End Get
            Set(value As System.Boolean)
                [Set](Of System.Boolean)(CType(_container, IPFDST01View).WITHREFERENCEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE10")>
        Public Property PROTECT As System.Boolean
            Get
                Return [Get](Of System.Boolean)(CType(_container, IPFDST01View).PROTECTColumn)
            End Get
            Set(value As System.Boolean)
                [Set](Of System.Boolean)(CType(_container, IPFDST01View).PROTECTColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Number 11 is an Int32, one of only two integer members in the numbered range.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE11")>
        Public Property ATRTYPE As System.Int32
            Get
                Return [Get](Of System.Int32)(CType(_container, IPFDST01View).ATRTYPEColumn)
            End Get
            Set(value As System.Int32)
                [Set](Of System.Int32)(CType(_container, IPFDST01View).ATRTYPEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE12")>
        Public Property UNITID As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).UNITIDColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).UNITIDColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE13")>
        Public Property UNITDECIMAL As System.Int32
            Get
                Return [Get](Of System.Int32)(CType(_container, IPFDST01View).UNITDECIMALColumn)
            End Get
            Set(value As System.Int32)
                [Set](Of System.Int32)(CType(_container, IPFDST01View).UNITDECIMALColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' UNITMIN and UNITMAX are Strings, while the matching USEUNITMIN and USEUNITMAX below are
        ''' Booleans.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE14")>
        Public Property UNITMIN As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).UNITMINColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).UNITMINColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE15")>
        Public Property UNITMAX As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).UNITMAXColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).UNITMAXColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE16")>
        Public Property USEUNITMIN As System.Boolean
            Get
                Return [Get](Of System.Boolean)(CType(_container, IPFDST01View).USEUNITMINColumn)
            End Get
            Set(value As System.Boolean)
                [Set](Of System.Boolean)(CType(_container, IPFDST01View).USEUNITMINColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE17")>
        Public Property USEUNITMAX As System.Boolean
            Get
                Return [Get](Of System.Boolean)(CType(_container, IPFDST01View).USEUNITMAXColumn)
            End Get
            Set(value As System.Boolean)
                [Set](Of System.Boolean)(CType(_container, IPFDST01View).USEUNITMAXColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE18")>
        Public Property CURRENCYID As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).CURRENCYIDColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).CURRENCYIDColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE19")>
        Public Property ISATTRIBUTE As System.Boolean
            Get
                Return [Get](Of System.Boolean)(CType(_container, IPFDST01View).ISATTRIBUTEColumn)
            End Get
            Set(value As System.Boolean)
                [Set](Of System.Boolean)(CType(_container, IPFDST01View).ISATTRIBUTEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE20")>
        Public Property COLORGRADIENT As System.Boolean
            Get
                Return [Get](Of System.Boolean)(CType(_container, IPFDST01View).COLORGRADIENTColumn)
            End Get
            Set(value As System.Boolean)
                [Set](Of System.Boolean)(CType(_container, IPFDST01View).COLORGRADIENTColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE21")>
        Public Property UNITIDVALUE As System.String
            Get
                Return [Get](Of System.String)(CType(_container, IPFDST01View).UNITIDVALUEColumn)
            End Get
            Set(value As System.String)
                [Set](Of System.String)(CType(_container, IPFDST01View).UNITIDVALUEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE22")>
        Public Property WITHCOLORSCALE As System.Boolean
            Get
                Return [Get](Of System.Boolean)(CType(_container, IPFDST01View).WITHCOLORSCALEColumn)
            End Get
            Set(value As System.Boolean)
                [Set](Of System.Boolean)(CType(_container, IPFDST01View).WITHCOLORSCALEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Last of the numbered labels, COMBOBOXDEF_VALUE23. A member added after it continues the
        ''' sequence only if its DisplayName is written by hand.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE23")>
        Public Property ONLYONCE As System.Boolean
            Get
                Return [Get](Of System.Boolean)(CType(_container, IPFDST01View).ONLYONCEColumn)
            End Get
            Set(value As System.Boolean)
                [Set](Of System.Boolean)(CType(_container, IPFDST01View).ONLYONCEColumn, value)
            End Set
        End Property

    End Class

#End Region

End Class
End Namespace
