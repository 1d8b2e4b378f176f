Option Explicit On
Option Strict On

Imports System.Collections.Generic
Imports System.Linq

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports PO7DataClassLibrary.BaseTypes.MAP._RELA_RELA
Imports PO7DataClassLibrary.BaseTypes.HST._TAGS_TAGS

Namespace BaseTypes.PO.TODO
Partial Public Class TODOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class TODOTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class TODORow
            Inherits ObroFen.Data.ModelRow

            ' Handling for N:1 Relation Objects

            '_RELA_RELA
            Public ReadOnly Property _RELA_RELA_Rows() As IEnumerable(Of _RELA_RELAView._RELA_RELATable._RELA_RELARow)
                Get
                    ' CType throws InvalidCastException if the table registered under "_RELA_RELA"
                    ' is not a _RELA_RELATable.
                    Dim childTable As _RELA_RELAView._RELA_RELATable = CType(Me.GetSafeChildTableProperties("_RELA_RELA"), _RELA_RELAView._RELA_RELATable)
                    ' The REFPKEY index returns the rows whose REFPKEY equals this row's PKEY.
                    ' AsEnumerable casts them to the typed row class. The lookup is done again on
                    ' every read, and the property keeps no cache of its own.
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of _RELA_RELAView._RELA_RELATable._RELA_RELARow)()
                End Get
            End Property
            '_TAGS_TAGS
            Public ReadOnly Property _TAGS_TAGS_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As _TAGS_TAGSView._TAGS_TAGSTable._TAGS_TAGSRow
                Get
                    ' Returns the child tag row at a zero-based position, optionally creating rows
                    ' up to that position; the same cast rule as for "_RELA_RELA" applies.
                    Dim childTable As _TAGS_TAGSView._TAGS_TAGSTable = CType(Me.GetSafeChildTableProperties("_TAGS_TAGS"), _TAGS_TAGSView._TAGS_TAGSTable)
                    ' rows holds only the tag rows whose REFPKEY equals this PKEY, in the order
                    ' the index keeps them.
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                    ' rowIndex is zero-based: with 3 matching rows, index 2 returns the third row,
                    ' and index 3 falls through to the creation or Nothing branches.
                    If rows.Count > rowIndex Then
                        Return CType(rows(rowIndex), _TAGS_TAGSView._TAGS_TAGSTable._TAGS_TAGSRow)
                    ElseIf ensureRow Then
                        ' Holds the most recently added row; after the loop, this is the row that
                        ' is returned.
                        Dim tmpRowA As _TAGS_TAGSView._TAGS_TAGSTable._TAGS_TAGSRow
                        ' The loop ends only when rows, the collection fetched above, grows past
                        ' rowIndex, so it relies on AddRow making each new row appear in that same
                        ' collection. Example: 1 existing row and rowIndex 3 adds three rows,
                        ' stopping when the count reaches 4.
                        Do
                            tmpRowA = CType(childTable.NewRow(), _TAGS_TAGSView._TAGS_TAGSTable._TAGS_TAGSRow)
                            ' Any key that NewRow put in PKEY is replaced by a new GUID in "N"
                            ' format, 32 hex digits without hyphens.
                            tmpRowA.PKEY = System.Guid.NewGuid.ToString("N")
                            ' Setting REFPKEY to the parent's PKEY is what makes the new row show
                            ' up under this parent in the REFPKEY index.
                            tmpRowA.REFPKEY = Me.PKEY
                            childTable.AddRow(tmpRowA)
                        Loop Until rows.Count > rowIndex
                        ' When each added row is appended at the end of rows, the last one created
                        ' sits at position rowIndex.
                        Return tmpRowA
                    Else
                        ' Without ensureRow, an index beyond the existing rows yields Nothing, so
                        ' callers must check before using the result.
                        Return Nothing
                    End If
                End Get
            End Property
            Public ReadOnly Property _TAGS_TAGS_Rows() As IEnumerable(Of _TAGS_TAGSView._TAGS_TAGSTable._TAGS_TAGSRow)
                Get
                    ' CType throws if "_TAGS_TAGS" resolves to a table of another type.
                    Dim childTable As _TAGS_TAGSView._TAGS_TAGSTable = CType(Me.GetSafeChildTableProperties("_TAGS_TAGS"), _TAGS_TAGSView._TAGS_TAGSTable)
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of _TAGS_TAGSView._TAGS_TAGSTable._TAGS_TAGSRow)()
                End Get
            End Property

        End Class

    End Class

    ' 1:n relation tables

    Partial Public Class AKTSTATUSTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The column fields are ReadOnly and are assigned only in the constructors. Row properties
        ''' find their values through these fields, so a column must be created here before any row
        ''' reads it.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only integer column; all the other columns hold strings.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Used by Clone; it builds the same columns as the public constructor but passes no parent
        ''' table to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKTSTATUS")
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            ' Flagging PKEY as primary key is what lets InitRow write the row identifier through
            ' PrimaryKeyColumn.
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            ' AddColumns must run after every column field above is assigned, or unassigned fields
            ' would be added; InitClass comes last so it sees the registered columns.
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As TODOView.TODOTable)
            MyBase.New("AKTSTATUS", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The new instance comes from the parameterless constructor and therefore has no parent
        ''' table before InitClone works on it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKTSTATUSTable())
        End Function

        ''' <summary>
        ''' The order of Columns.Add calls sets the table's column order, so new columns should be
        ''' appended here and in the constructors alike.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Writing RowIdentifier into the primary key column gives each row a key as soon as it is
        ''' created, before the caller sets any field.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a row bound to this table and sends it through InitRow, so rows made here
        ''' already carry their identifier as PKEY.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKTSTATUSRow(Me))
        End Function

        ''' <summary>
        ''' Reports the concrete row class, matching what NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(AKTSTATUSRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SubTable
            End Get
        End Property

        Partial Public Class AKTSTATUSRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The base constructor binds the row to its table; the properties below rely on that
            ''' table being an AKTSTATUSTable.
            ''' </summary>
            Public Sub New(ByVal table As AKTSTATUSTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each property casts _container to AKTSTATUSTable and reads or writes through that
            ''' table's column field; the cast throws if the row belongs to a table of another type.
            ''' </summary>
            Public Property PKEY As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSTable).PKEYColumn)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSTable).REFPKEYColumn)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The Int32 type here must match the ModelColumn(Of Integer) declared for IDX, because
            ''' Get and Set are generic on that type.
            ''' </summary>
            Public Property IDX As System.Int32
                Get
                    Return Me.Get(Of System.Int32)(CType(_container, AKTSTATUSTable).IDXColumn)
                End Get
                Set(value As System.Int32)
                    Me.Set(Of System.Int32)(CType(_container, AKTSTATUSTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSTable).VALUEColumn)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSTable).VALUEFICColumn)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSTable).VALUEQMODEColumn)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSTable).VALUEDBColumn)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class

    ' 1:n relation tables

    Partial Public Class AKTSTATUSUSERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Same columns as AKTSTATUSTable plus VALUE1 to VALUE3; the fields are again assigned only
        ''' in the constructors.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' VALUE1 to VALUE3 are extra string columns that the AKTSTATUS table does not have.
        ''' </summary>
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)
        Public ReadOnly VALUE3Column As ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor used by Clone; it creates no link to a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKTSTATUSUSER")
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ModelColumn(Of String)("VALUE1")
            VALUE2Column = New ModelColumn(Of String)("VALUE2")
            VALUE3Column = New ModelColumn(Of String)("VALUE3")
            ' Columns, including VALUE1 to VALUE3, must exist before AddColumns registers them,
            ' and InitClass runs only after that registration.
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As TODOView.TODOTable)
            MyBase.New("AKTSTATUSUSER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ModelColumn(Of String)("VALUE1")
            VALUE2Column = New ModelColumn(Of String)("VALUE2")
            VALUE3Column = New ModelColumn(Of String)("VALUE3")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clones start from the parameterless constructor, so they carry the full eleven-column
        ''' layout before InitClone is applied.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKTSTATUSUSERTable())
        End Function

        ''' <summary>
        ''' The registration order fixes the column positions: VALUE1 to VALUE3 come after VALUEDB.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
            Me.Columns.Add(VALUE2Column)
            Me.Columns.Add(VALUE3Column)
        End Sub

        ''' <summary>
        ''' Same key rule as AKTSTATUSTable: each new row's RowIdentifier becomes its primary key
        ''' value.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row created here goes through InitRow, so PKEY is filled before the caller sees
        ''' the row.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKTSTATUSUSERRow(Me))
        End Function

        ''' <summary>
        ''' Matches the type NewRow creates, so row type and factory stay consistent.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(AKTSTATUSUSERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SubTable
            End Get
        End Property

        Partial Public Class AKTSTATUSUSERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The row's container must be an AKTSTATUSUSERTable, because every property below
            ''' casts _container to that type.
            ''' </summary>
            Public Sub New(ByVal table As AKTSTATUSUSERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Properties read and write through the owning table's column fields; a row attached
            ''' to another table type throws on the cast.
            ''' </summary>
            Public Property PKEY As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSUSERTable).PKEYColumn)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSUSERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSUSERTable).REFPKEYColumn)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSUSERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The Int32 accessor type must match the integer IDX column, or the generic Get and
            ''' Set calls would mismatch.
            ''' </summary>
            Public Property IDX As System.Int32
                Get
                    Return Me.Get(Of System.Int32)(CType(_container, AKTSTATUSUSERTable).IDXColumn)
                End Get
                Set(value As System.Int32)
                    Me.Set(Of System.Int32)(CType(_container, AKTSTATUSUSERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSUSERTable).VALUEColumn)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSUSERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSUSERTable).VALUEFICColumn)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSUSERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSUSERTable).VALUEQMODEColumn)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSUSERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSUSERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSUSERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSUSERTable).VALUEDBColumn)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSUSERTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 to VALUE3 follow the same get/set pattern over the extra columns registered
            ''' last in AddColumns.
            ''' </summary>
            Public Property VALUE1 As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSUSERTable).VALUE1Column)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSUSERTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSUSERTable).VALUE2Column)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSUSERTable).VALUE2Column, value)
                End Set
            End Property

            Public Property VALUE3 As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, AKTSTATUSUSERTable).VALUE3Column)
                End Get
                Set(value As System.String)
                    Me.Set(Of System.String)(CType(_container, AKTSTATUSUSERTable).VALUE3Column, value)
                End Set
            End Property
        End Class

    End Class

    ' 1:n relation tables

    Partial Public Class AUFWANDUSERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Same eleven-column layout as AKTSTATUSUSERTable, under the table name "AUFWANDUSER".
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        ''' <summary>
        ''' VALUEDB and the following VALUE1 to VALUE3 are the last columns registered, in this
        ''' order.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)
        Public ReadOnly VALUE3Column As ModelColumn(Of String)

        ''' <summary>
        ''' Used by Clone; it builds all eleven columns without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AUFWANDUSER")
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ModelColumn(Of String)("VALUE1")
            VALUE2Column = New ModelColumn(Of String)("VALUE2")
            VALUE3Column = New ModelColumn(Of String)("VALUE3")
            ' AddColumns relies on every field above being set; InitClass follows once the columns
            ' are registered.
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As TODOView.TODOTable)
            MyBase.New("AUFWANDUSER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ModelColumn(Of String)("VALUE1")
            VALUE2Column = New ModelColumn(Of String)("VALUE2")
            VALUE3Column = New ModelColumn(Of String)("VALUE3")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone is built through the parameterless constructor and then passed to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AUFWANDUSERTable())
        End Function

        ''' <summary>
        ''' Column order matches the field order and the order in the other user-status table.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
            Me.Columns.Add(VALUE2Column)
            Me.Columns.Add(VALUE3Column)
        End Sub

        ''' <summary>
        ''' Each row passed in gets its RowIdentifier as primary key value before it is returned.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
    End Class

End Class
End Namespace
