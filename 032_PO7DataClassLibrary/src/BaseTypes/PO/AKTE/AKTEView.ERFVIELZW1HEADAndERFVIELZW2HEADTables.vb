' Adds child-table accessors to the AKTE row and defines two child tables, ERFVIELZW1HEAD and
' ERFVIELZW2HEAD, which share the same eleven-column layout. The accessors find child rows through
' the child table's REFPKEY index, keyed by the parent row's PKEY. A new child row comes from
' NewRow, gets a 32-character GUID key and the parent's PKEY, and is then added with AddRow.
' Reading ERFVIELZW5HEAD_Row therefore creates its child row on first access; _RELA_RELA_Row
' creates rows only when asked, and _RELA_RELA_Rows never does. Each table builds its columns in
' its constructor, registers them in AddColumns and then calls InitClass, and its typed rows reach
' those columns by casting their container back to the table.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections
Imports Lib04.Xml
Imports ObroFen.Common
Imports ObroFen.Localization
Imports PatConstants
Imports ObroFen.Data.Generic
Imports ObroFen.Utils.Compression
Imports PatConstants.enumTableKind
Imports PatConstants.Kontext
Imports PatConstants.FilterType
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.BASE

Namespace BaseTypes.PO.AKTE

Partial Public Class AKTEView
    Inherits ObroFen.Data.Specialized.ModelView
    Partial Public Class AKTETable
        Inherits ObroFen.Data.Specialized.ModelTable
        Partial Public Class AKTERow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Returns the ERFVIELZW5HEAD child of this row and creates it if it is absent. The
            ''' lookup returns matching rows, and a nonzero count converts to True. The first match
            ''' wins and any further matches are ignored. With no match, a fresh row is built and
            ''' added, so even a plain read can change the child table.
            ''' </summary>
            Public ReadOnly Property ERFVIELZW5HEAD_Row As ERFVIELZW5HEADTable.ERFVIELZW5HEADRow
                Get
                    ' The child table is resolved by the name ERFVIELZW5HEAD and used through its
                    ' typed REFPKEYColumn, so the name and the table type must agree.
                    Dim tbl As ERFVIELZW5HEADTable = GetSafeChildTableProperties("ERFVIELZW5HEAD")
                    ' The lookup goes through the REFPKEY index rather than a scan and matches
                    ' only rows whose REFPKEY equals this exact PKEY, as the creation branch below
                    ' sets it.
                    Dim rows As ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)

                    If rows.Count Then
                        Return CType(rows(0), ERFVIELZW5HEADTable.ERFVIELZW5HEADRow)
                    Else
                        Dim newRow = DirectCast(tbl.NewRow(), ERFVIELZW5HEADTable.ERFVIELZW5HEADRow)
                        ' The GUID in "N" format (32 hex digits, no hyphens) replaces any key
                        ' NewRow may have given the row, so each created child gets a new key.
                        newRow.PKEY = Guid.NewGuid().ToString("N")
                        ' REFPKEY is set before AddRow, so the row enters the table already linked
                        ' to this parent. The next call then finds it through the index instead of
                        ' creating a second child.
                        newRow.REFPKEY = Me.PKEY
                        tbl.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Raw value of the ERFVIELZW5HEAD child, stored in VALUEDB. Each get and each set goes
            ''' through ERFVIELZW5HEAD_Row and can therefore create the child row first.
            ''' </summary>
            Public Property ERFVIELZW5HEAD As String
                Get
                    Return ERFVIELZW5HEAD_Row.VALUEDB
                End Get
                Set(value As String)
                    ' With evaluates ERFVIELZW5HEAD_Row once, so the comparison and all the
                    ' assignments act on the same row and the index lookup runs once per set.
                    With ERFVIELZW5HEAD_Row
                        ' Writing the value already in VALUEDB changes nothing, and VALUE and
                        ' VALUE1 to VALUE3 keep what they hold. Example: setting "A" twice clears
                        ' VALUE1 on the first call only, and only when VALUEDB held something
                        ' other than "A".
                        If Compare.String(.VALUEDB, value) = False Then
                            .VALUEDB = value
                            ' VALUE starts as a copy of the raw value. ERFVIELZW5HEAD_DESC reads
                            ' this column, so the description equals the raw value until VALUE is
                            ' written elsewhere.
                            .VALUE = value
                            ' VALUE1 to VALUE3 are cleared on every real change, so values stored
                            ' alongside the previous raw value do not stay attached to the new
                            ' one.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                        End If
                    End With

                End Set

            End Property


            ''' <summary>
            ''' Description of the ERFVIELZW5HEAD child, read from VALUE rather than VALUEDB. Like
            ''' the raw property, reading it creates the child row if none exists.
            ''' </summary>
            Public ReadOnly Property [ERFVIELZW5HEAD_DESC] As String
                Get
                    Return ERFVIELZW5HEAD_Row.VALUE
                End Get

            End Property
            ''' <summary>
            ''' Returns the child at position rowIndex among the _RELA_RELA rows whose REFPKEY
            ''' equals this PKEY. Without ensureRow, a position past the end yields Nothing and adds
            ''' nothing; with ensureRow, empty children are appended until the position exists.
            ''' Example: with one existing child, rowIndex 2 and ensureRow True, two rows are added
            ''' (count 1 to 2 to 3) and rows(2) is returned.
            ''' </summary>
            Public ReadOnly Property _RELA_RELA_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As _RELA_RELAView._RELA_RELATable._RELA_RELARow
                Get
                    Dim tbl As _RELA_RELAView._RELA_RELATable = GetSafeChildTableProperties("_RELA_RELA")
                    ' rows is fetched once, before the loop. The loop can only end if this
                    ' collection's Count grows as AddRow adds matching rows.
                    Dim rows As ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    ' rowIndex + 1 is the number of children needed, so rowIndex 0 needs one
                    ' child. A negative rowIndex never enters the loop and goes straight to
                    ' rows(rowIndex).
                    Do While (rowIndex + 1 > rows.Count)
                        ' The flag is checked inside the loop, so a missing position returns
                        ' Nothing before any row is created. When the position already exists, the
                        ' flag has no effect.
                        If Not ensureRow Then Return Nothing

                        Dim newRow = DirectCast(tbl.NewRow(), _RELA_RELAView._RELA_RELATable._RELA_RELARow)
                        ' Each padding row gets its own GUID key and this parent's PKEY; otherwise
                        ' it is left as NewRow produced it.
                        newRow.PKEY = Guid.NewGuid().ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        tbl.AddRow(newRow)

                    Loop
                    Return DirectCast(rows(rowIndex), _RELA_RELAView._RELA_RELATable._RELA_RELARow)

                End Get

            End Property

            ''' <summary>
            ''' All _RELA_RELA children of this row, typed as _RELA_RELARow and in the order the
            ''' REFPKEY index returns them. Unlike _RELA_RELA_Row it never adds rows, so a row with
            ''' no children yields an empty sequence.
            ''' </summary>
            Public ReadOnly Property _RELA_RELA_Rows As IEnumerable(Of _RELA_RELAView._RELA_RELATable._RELA_RELARow)
                Get
                    Dim tbl As _RELA_RELAView._RELA_RELATable = GetSafeChildTableProperties("_RELA_RELA")
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of _RELA_RELAView._RELA_RELATable._RELA_RELARow)()
                End Get
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Child table ERFVIELZW1HEAD with eleven typed columns. Its rows point to a parent through
    ''' REFPKEY and are built only by NewRow.
    ''' </summary>
    Public Class ERFVIELZW1HEADTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' The column fields are ReadOnly and can be assigned only in a constructor, which is why
        ''' both constructors build the same eleven columns.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only non-string column; the others are all ModelColumn(Of String).
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)
        Public ReadOnly VALUE3Column As ModelColumn(Of String)
        ''' <summary>
        ''' Parameterless constructor with no parent table. Clone uses it to get an empty instance
        ''' of the same type for InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ERFVIELZW1HEAD")

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            ' PKEY is the column flagged as the key. InitRow later seeds this key from the row
            ' identifier through PrimaryKeyColumn.
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)

            ' Columns are registered only after all eleven exist, and InitClass runs last, so it
            ' sees the complete column list.
            Me.AddColumns()

            Me.InitClass()
        End Sub
        ''' <summary>
        ''' Constructor for a table under an AKTETable parent. Apart from passing the parent, it
        ''' builds exactly what the parameterless constructor builds, so a column change must be
        ''' made in both.
        ''' </summary>
        Public Sub New(parentTable As AKTETable)
            MyBase.New("ERFVIELZW1HEAD", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)

            Me.AddColumns()

            Me.InitClass()
        End Sub
        ''' <summary>
        ''' Cloning starts from a fresh table without a parent, built by the protected constructor,
        ''' and returns what InitClone makes of it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New AKTEView.ERFVIELZW1HEADTable)
        End Function


        ''' <summary>
        ''' The order here is the table's column order: PKEY, REFPKEY, IDX, then the value columns.
        ''' VALUE1, VALUE2 and VALUE3 each get a ColFunction extended property (CONTEXT, QMODE and
        ''' INFOCONDPARAM), set right after each Add on the same column objects the fields hold.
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
            Columns.Add(VALUE1Column)
            VALUE1Column.ExtendedProperties("ColFunction") = "CONTEXT"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
            Columns.Add(VALUE3Column)
            VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
        End Sub

        ''' <summary>
        ''' Every new row starts with its primary key set to its RowIdentifier, so a row from NewRow
        ''' has a key even if the caller never sets PKEY. A caller that assigns PKEY afterwards
        ''' replaces it.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Creates and initialises a typed row but does not add it to the table. Callers must pass
        ''' it to AddRow, as the AKTERow accessors do for their child tables.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ERFVIELZW1HEADRow(Me))
        End Function

        ''' <summary>
        ''' Exposes the concrete row class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEView.ERFVIELZW1HEADTable.ERFVIELZW1HEADRow)
            End Get
        End Property

        ''' <summary>
        ''' Fixed table kind: the same enum value 2 that ERFVIELZW2HEADTable returns.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return CType(2, enumTableKind)
            End Get
        End Property
        ''' <summary>
        ''' Typed row whose properties read and write through the owning table's column fields.
        ''' </summary>
        Public Class ERFVIELZW1HEADRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As ERFVIELZW1HEADTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each accessor casts _container to ERFVIELZW1HEADTable, so the row must belong to
            ''' that table, as rows from NewRow do. The key stored here starts as the RowIdentifier
            ''' written by InitRow.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the PKEY of the parent row. The AKTERow accessors find children by this value,
            ''' so changing it moves the row to another parent.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Integer column read and written through Get(Of Integer) and Set(Of Integer). Nothing
            ''' in this class assigns it or orders rows by it.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE1 to VALUE3 read their columns like any other property; the ColFunction tags
            ''' set in AddColumns play no part in these accessors.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).VALUE1Column, value)
                End Set
            End Property
            Public Property VALUE2 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).VALUE2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).VALUE2Column, value)
                End Set
            End Property
            Public Property VALUE3 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).VALUE3Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW1HEADTable).VALUE3Column, value)
                End Set
            End Property
        End Class

    End Class

    ''' <summary>
    ''' Same layout and behaviour as ERFVIELZW1HEADTable under the table name ERFVIELZW2HEAD. The
    ''' two classes are separate copies, so a change to one does not reach the other.
    ''' </summary>
    Public Class ERFVIELZW2HEADTable
        Inherits ObroFen.Data.Specialized.ModelTable
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)
        Public ReadOnly VALUE3Column As ModelColumn(Of String)
        ''' <summary>
        ''' Parameterless constructor used by Clone. It builds the same columns as the constructor
        ''' below that takes a parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ERFVIELZW2HEAD")

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)

            Me.AddColumns()

            Me.InitClass()
        End Sub
        ''' <summary>
        ''' Constructor for a table under an AKTETable parent. It repeats the column setup because
        ''' ReadOnly fields can be assigned only in a constructor.
        ''' </summary>
        Public Sub New(parentTable As AKTETable)
            MyBase.New("ERFVIELZW2HEAD", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)

            Me.AddColumns()

            Me.InitClass()
        End Sub
        ''' <summary>
        ''' Returns InitClone's result for a fresh ERFVIELZW2HEADTable, so a clone keeps this
        ''' table's own type and name.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New AKTEView.ERFVIELZW2HEADTable)
        End Function


        ''' <summary>
        ''' Same column order and ColFunction tags as ERFVIELZW1HEADTable, so the two tables'
        ''' columns line up by position.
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
            Columns.Add(VALUE1Column)
            VALUE1Column.ExtendedProperties("ColFunction") = "CONTEXT"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
            Columns.Add(VALUE3Column)
            VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
        End Sub

        ''' <summary>
        ''' Seeds the primary key from the row's RowIdentifier before the row is handed out.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Returns a row that is not yet in the table; it joins the table only through AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ERFVIELZW2HEADRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEView.ERFVIELZW2HEADTable.ERFVIELZW2HEADRow)
            End Get
        End Property

        ''' <summary>
        ''' Same enum value 2 as ERFVIELZW1HEADTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return CType(2, enumTableKind)
            End Get
        End Property
        ''' <summary>
        ''' Row type whose accessors cast _container to ERFVIELZW2HEADTable, so a row must come from
        ''' this table's NewRow.
        ''' </summary>
        Public Class ERFVIELZW2HEADRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As ERFVIELZW2HEADTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Links the row to its parent's PKEY; the parent's lookups rely on it.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is the one Integer column in this row.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).VALUEDBColumn, value)
                End Set
            End Property
            Public Property VALUE1 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).VALUE1Column, value)
                End Set
            End Property
            Public Property VALUE2 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).VALUE2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).VALUE2Column, value)
                End Set
            End Property
            ''' <summary>
            ''' Last of the tagged columns, marked INFOCONDPARAM in AddColumns, and read like any
            ''' other string column.
            ''' </summary>
            Public Property VALUE3 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).VALUE3Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEView.ERFVIELZW2HEADTable).VALUE3Column, value)
                End Set
            End Property
        End Class

    End Class

    Partial Public Class ERFVIELZW3HEADTable
        Inherits ObroFen.Data.Specialized.ModelTable

    End Class

End Class
End Namespace
