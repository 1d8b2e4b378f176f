' Gives each ADRS row read and write access to the child rows linked to it in the AFBR,
' DEBWAEHRSL, KREWAEHRSL, _RELA_RELA and _PAIN_PAIN tables, and defines the AFBR and ANSVOR child
' tables with their columns and typed rows. A child row belongs to a parent when its REFPKEY
' equals the parent's PKEY, and every lookup goes through the child table's index on
' REFPKEYColumn. The one-to-one accessors create and add an empty child row the first time one is
' read, so even a getter can add rows to a table. The one-to-many accessors create rows only when
' ensureRow asks for it. Each typed row reads and writes its fields through the column objects of
' the table that contains it.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Xml.Schema
Imports ObroFen.Data.Xml.Dump
Imports ObroFen.Common
Imports System.ComponentModel

Namespace BaseTypes.PO.ADRS
Partial Public Class ADRSView
    Inherits ObroFen.Data.Specialized.ModelView


#Region "ADRSTable Class"

    Partial Public Class ADRSTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Row Class"

        ''' <summary>
        ''' Represents a single row in ADRS table.
        ''' </summary>
        Partial Public Class ADRSRow
            Inherits ObroFen.Data.ModelRow

#Region "Table Refs..."

#Region "1 n..."

            ''' <summary>
            ''' Returns the AFBR row linked to this row, adding one when none exists yet, so reading
            ''' this property (or AFBR, or AFBR_DESC) can change the AFBR table. When several AFBR
            ''' rows share this REFPKEY, only the first one the index yields is used.
            ''' </summary>
            Public ReadOnly Property AFBR_Row As AFBRTable.AFBRRow
                Get
                    Dim rowx As AFBRTable.AFBRRow
                    ' The child table is looked up by name and cast to AFBRTable, so the name must
                    ' belong to a table of that type.
                    Dim tblx As AFBRTable = CType(Me.GetSafeChildTableProperties("AFBR"), AFBRTable)
                    ' Looks up rows by a one-column key, REFPKEY, using this row's PKEY as the key
                    ' value; e.g. a PKEY of "A1" finds every AFBR row whose REFPKEY is "A1".
                    Dim rowCollx As ModelRowCollection = tblx.IndexContainer.GetIndex(New ModelColumn() {tblx.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                    If rowCollx.Count <> 0 Then
                        rowx = CType(rowCollx(0), AFBRTable.AFBRRow)
                    Else
                        ' No linked row yet: NewRow runs InitRow first, which puts the row
                        ' identifier into the primary-key column, and the next line then replaces
                        ' PKEY with a GUID.
                        rowx = CType(tblx.NewRow(), AFBRTable.AFBRRow)
                        ' Format "N" gives 32 hex digits without hyphens, so every row created
                        ' here has a 32-character key.
                        rowx.PKEY = Guid.NewGuid().ToString("N")
                        ' REFPKEY is what ties the new row to this parent; without it the index
                        ' lookup above would never match the row, and each read would add yet
                        ' another row.
                        rowx.REFPKEY = Me.PKEY
                        tblx.AddRow(rowx)
                    End If
                    Return rowx
                End Get
            End Property
            ''' <summary>
            ''' Getting the value goes through AFBR_Row, so it too adds an empty AFBR row when none
            ''' exists, and then returns that row's VALUEDB.
            ''' </summary>
            Public Property AFBR As String
                Get
                    Return Me.AFBR_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim rowx = Me.AFBR_Row
                    ' Writes only when Compare.String reports that the new value differs from
                    ' VALUEDB, so assigning the same value again leaves every field, including
                    ' VALUE1 to VALUE3, untouched.
                    If Not ObroFen.Common.CommonFunctions.Compare.String(rowx.VALUEDB, value) Then
                        rowx.VALUEDB = value
                        ' VALUE gets the same text, so AFBR_DESC equals AFBR right after a change
                        ' until something else writes VALUE.
                        rowx.VALUE = value
                        ' Of the three setters here, only AFBR clears VALUE1 to VALUE3, the
                        ' columns tagged DESC1 to DESC3 in AFBRTable.AddColumns, so text kept for
                        ' the old value is not left beside the new one.
                        rowx.VALUE1 = Nothing
                        rowx.VALUE2 = Nothing
                        rowx.VALUE3 = Nothing
                    End If
                    rowx = Nothing
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUE rather than VALUEDB; like the other accessors it goes through AFBR_Row
            ''' and so may add an AFBR row.
            ''' </summary>
            Public ReadOnly Property AFBR_DESC As String
                Get
                    Return Me.AFBR_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same find-or-create steps as AFBR_Row, against the DEBWAEHRSL child table: the first
            ''' row whose REFPKEY matches this PKEY, or a new row with a 32-character GUID key that
            ''' is added to the table.
            ''' </summary>
            Public ReadOnly Property DEBWAEHRSL_Row As DEBWAEHRSLTable.DEBWAEHRSLRow
                Get
                    Dim rowx As DEBWAEHRSLTable.DEBWAEHRSLRow
                    Dim tblx As DEBWAEHRSLTable = CType(Me.GetSafeChildTableProperties("DEBWAEHRSL"), DEBWAEHRSLTable)
                    Dim rowCollx As ModelRowCollection = tblx.IndexContainer.GetIndex(New ModelColumn() {tblx.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                    If rowCollx.Count <> 0 Then
                        rowx = CType(rowCollx(0), DEBWAEHRSLTable.DEBWAEHRSLRow)
                    Else
                        rowx = CType(tblx.NewRow(), DEBWAEHRSLTable.DEBWAEHRSLRow)
                        rowx.PKEY = Guid.NewGuid().ToString("N")
                        rowx.REFPKEY = Me.PKEY
                        tblx.AddRow(rowx)
                    End If
                    Return rowx
                End Get
            End Property
            ''' <summary>
            ''' Unlike AFBR, a change here sets only VALUEDB and VALUE and touches no other column
            ''' of the row.
            ''' </summary>
            Public Property DEBWAEHRSL As String
                Get
                    Return Me.DEBWAEHRSL_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim rowx = Me.DEBWAEHRSL_Row
                    If Not ObroFen.Common.CommonFunctions.Compare.String(rowx.VALUEDB, value) Then
                        rowx.VALUEDB = value
                        rowx.VALUE = value
                    End If
                    rowx = Nothing
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the linked row, which the setter keeps equal to VALUEDB; reading it
            ''' may add a DEBWAEHRSL row.
            ''' </summary>
            Public ReadOnly Property DEBWAEHRSL_DESC As String
                Get
                    Return Me.DEBWAEHRSL_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create accessor for the KREWAEHRSL child row, built like DEBWAEHRSL_Row; a
            ''' read adds an empty row when no row has this PKEY as its REFPKEY.
            ''' </summary>
            Public ReadOnly Property KREWAEHRSL_Row As KREWAEHRSLTable.KREWAEHRSLRow
                Get
                    Dim rowx As KREWAEHRSLTable.KREWAEHRSLRow
                    Dim tblx As KREWAEHRSLTable = CType(Me.GetSafeChildTableProperties("KREWAEHRSL"), KREWAEHRSLTable)
                    Dim rowCollx As ModelRowCollection = tblx.IndexContainer.GetIndex(New ModelColumn() {tblx.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                    If rowCollx.Count <> 0 Then
                        rowx = CType(rowCollx(0), KREWAEHRSLTable.KREWAEHRSLRow)
                    Else
                        rowx = CType(tblx.NewRow(), KREWAEHRSLTable.KREWAEHRSLRow)
                        rowx.PKEY = Guid.NewGuid().ToString("N")
                        rowx.REFPKEY = Me.PKEY
                        tblx.AddRow(rowx)
                    End If
                    Return rowx
                End Get
            End Property
            ''' <summary>
            ''' The setter writes VALUEDB and VALUE together, and only when Compare.String reports a
            ''' difference.
            ''' </summary>
            Public Property KREWAEHRSL As String
                Get
                    Return Me.KREWAEHRSL_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim rowx = Me.KREWAEHRSL_Row
                    If Not ObroFen.Common.CommonFunctions.Compare.String(rowx.VALUEDB, value) Then
                        rowx.VALUEDB = value
                        rowx.VALUE = value
                    End If
                    rowx = Nothing
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUE of the linked KREWAEHRSL row, creating that row first if it is missing.
            ''' </summary>
            Public ReadOnly Property KREWAEHRSL_DESC As String
                Get
                    Return Me.KREWAEHRSL_Row.VALUE
                End Get
            End Property

#End Region

#Region "1 1..."
#End Region

#Region "1 N..."

            ''' <summary>
            ''' Returns the linked _RELA_RELA row at position rowIndex among the rows whose REFPKEY
            ''' equals this PKEY, in the order the index yields them. Without ensureRow a missing
            ''' position gives Nothing and nothing is added; with ensureRow new linked rows are
            ''' added to the table.
            ''' </summary>
            Public ReadOnly Property _RELA_RELA_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As _RELA_RELAView._RELA_RELATable._RELA_RELARow
                Get
                    Dim rowx As _RELA_RELAView._RELA_RELATable._RELA_RELARow
                    Dim tblx As _RELA_RELAView._RELA_RELATable = CType(Me.GetSafeChildTableProperties("_RELA_RELA"), _RELA_RELAView._RELA_RELATable)
                    Dim rowCollx As ModelRowCollection = tblx.IndexContainer.GetIndex(New ModelColumn() {tblx.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                    ' rowIndex is zero based: with 2 linked rows, indexes 0 and 1 are found here
                    ' and index 2 falls through to the branches below.
                    If rowCollx.Count > rowIndex Then
                        rowx = CType(rowCollx(rowIndex), _RELA_RELAView._RELA_RELATable._RELA_RELARow)
                    ElseIf ensureRow Then
                        ' Adds rows one at a time, each with a fresh GUID key and this PKEY as
                        ' REFPKEY, until the index result counts more than rowIndex rows; e.g. 1
                        ' linked row and rowIndex 3 keeps adding until the count is 4, and the row
                        ' returned is the last one created.
                        Do
                            rowx = CType(tblx.NewRow(), _RELA_RELAView._RELA_RELATable._RELA_RELARow)
                            rowx.PKEY = Guid.NewGuid.ToString("N")
                            rowx.REFPKEY = Me.PKEY
                            tblx.AddRow(rowx)
                        Loop Until rowCollx.Count > rowIndex
                    Else
                        ' Nothing marks a missing row, so callers that leave ensureRow False must
                        ' check for it.
                        rowx = Nothing
                    End If
                    Return rowx
                End Get
            End Property
            ''' <summary>
            ''' Every linked _RELA_RELA row, read from the same REFPKEY index; this never creates
            ''' rows and yields an empty sequence when none match.
            ''' </summary>
            Public ReadOnly Property _RELA_RELA_Rows() As IEnumerable(Of _RELA_RELAView._RELA_RELATable._RELA_RELARow)
                Get
                    Dim tblx As _RELA_RELAView._RELA_RELATable = CType(Me.GetSafeChildTableProperties("_RELA_RELA"), _RELA_RELAView._RELA_RELATable)
                    Return tblx.IndexContainer.GetIndex(New ModelColumn() {tblx.REFPKEYColumn}).Rows(New Object() {Me.PKEY}).AsEnumerable(Of _RELA_RELAView._RELA_RELATable._RELA_RELARow)()
                End Get
            End Property

            ''' <summary>
            ''' Positional accessor for _PAIN_PAIN rows with the same rules as _RELA_RELA_Row: the
            ''' existing row at rowIndex, else new rows when ensureRow is True, else Nothing.
            ''' </summary>
            Public ReadOnly Property _PAIN_PAIN_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow
                Get
                    Dim rowx As _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow
                    Dim tblx As _PAIN_PAINView._PAIN_PAINTable = CType(Me.GetSafeChildTableProperties("_PAIN_PAIN"), _PAIN_PAINView._PAIN_PAINTable)
                    Dim rowCollx As ModelRowCollection = tblx.IndexContainer.GetIndex(New ModelColumn() {tblx.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                    If rowCollx.Count > rowIndex Then
                        rowx = CType(rowCollx(rowIndex), _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow)
                    ElseIf ensureRow Then
                        Do
                            rowx = CType(tblx.NewRow(), _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow)
                            rowx.PKEY = Guid.NewGuid.ToString("N")
                            rowx.REFPKEY = Me.PKEY
                            tblx.AddRow(rowx)
                        Loop Until rowCollx.Count > rowIndex
                    Else
                        rowx = Nothing
                    End If
                    Return rowx
                End Get
            End Property
            ''' <summary>
            ''' All _PAIN_PAIN rows whose REFPKEY is this PKEY, cast to the typed row; reading adds
            ''' nothing to the table.
            ''' </summary>
            Public ReadOnly Property _PAIN_PAIN_Rows() As IEnumerable(Of _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow)
                Get
                    Dim tblx As _PAIN_PAINView._PAIN_PAINTable = CType(Me.GetSafeChildTableProperties("_PAIN_PAIN"), _PAIN_PAINView._PAIN_PAINTable)
                    Return tblx.IndexContainer.GetIndex(New ModelColumn() {tblx.REFPKEYColumn}).Rows(New Object() {Me.PKEY}).AsEnumerable(Of _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow)()
                End Get
            End Property

#End Region

#End Region

        End Class

#End Region

    End Class

#End Region

    ''' <summary>
    ''' Child table read through ADRSRow.AFBR_Row; its rows point to their parent ADRS row through
    ''' REFPKEY.
    ''' </summary>
    Public Class AFBRTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructors"

        ''' <summary>
        ''' Parameterless constructor used by Clone; it builds the same columns but gets no parent
        ''' table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AFBR")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Constructor for a table placed under an ADRSTable. Both constructors add the columns
        ''' before calling InitClass, so InitClass already finds all of them in Columns.
        ''' </summary>
        Public Sub New(ByVal parentTable As ADRSTable)
            MyBase.New("AFBR", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

#End Region

#Region "Clone"

        ''' <summary>
        ''' Creates an empty AFBRTable through the protected constructor and hands it to InitClone,
        ''' whose result is returned as the clone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AFBRTable)
        End Function

#End Region

#Region "Columns"

        ''' <summary>
        ''' Column objects are created once per table instance and are the keys that the row
        ''' properties pass to Get and Set; PKEY is the one flagged IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        ''' <summary>
        ''' Holds the PKEY of the parent ADRS row; ADRSRow looks up its children through an index on
        ''' this column.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        ''' <summary>
        ''' Integer column given 0 in its constructor, where every other column here is given
        ''' Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        ''' <summary>
        ''' VALUEDB is what ADRSRow.AFBR reads and compares; VALUE is what AFBR_DESC reads.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
        ''' <summary>
        ''' VALUE1 to VALUE3 are the columns that ADRSRow.AFBR clears whenever its value changes.
        ''' </summary>
        Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3", Nothing, New ModelColumnFilter() {})

        ''' <summary>
        ''' Registers the columns in a fixed order: the key columns first, then the value columns,
        ''' then VALUE1 to VALUE3.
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
            Me.Columns.Add(Me.VALUE1Column)
            ' Each description column is tagged through ExtendedProperties with ColFunction DESC1,
            ' DESC2 or DESC3 right after it is added; ANSVORTable has no such columns.
            Me.VALUE1Column.ExtendedProperties("ColFunction") = "DESC1"
            Me.Columns.Add(Me.VALUE2Column)
            Me.VALUE2Column.ExtendedProperties("ColFunction") = "DESC2"
            Me.Columns.Add(Me.VALUE3Column)
            Me.VALUE3Column.ExtendedProperties("ColFunction") = "DESC3"
        End Sub

#End Region

#Region "Init Row"

        ''' <summary>
        ''' Gives every new row a primary key before any caller sets one, by copying RowIdentifier
        ''' into PrimaryKeyColumn; ADRSRow's accessors then overwrite PKEY with a GUID on the rows
        ''' they create.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' A row built with New AFBRRow alone skips InitRow and so gets no key from it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New AFBRRow(Me))
        End Function

        ''' <summary>
        ''' Reports AFBRRow as the row class of this table, matching what NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(AFBRRow)
            End Get
        End Property

#End Region

        ''' <summary>
        ''' AFBR and ANSVOR both report TableKind_THREE.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.TableKind_THREE
            End Get
        End Property

#Region "Row Class"

        ''' <summary>
        ''' Typed row of AFBRTable; each property reads or writes one column through Get or Set,
        ''' taking the column object from the table that contains the row.
        ''' </summary>
        Public Class AFBRRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As AFBRTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' _container is cast to AFBRTable on every access, so the row works only while it
            ''' belongs to an AFBRTable; any other container type makes the cast throw
            ''' InvalidCastException.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AFBRTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AFBRTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Link to the parent ADRS row's PKEY; ADRSRow sets it to its own PKEY when it creates
            ''' the row.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AFBRTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AFBRTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer field read through Get(Of Integer); the rows that ADRSRow creates never set
            ''' it.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, AFBRTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, AFBRTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AFBRTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AFBRTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AFBRTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AFBRTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AFBRTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AFBRTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AFBRTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AFBRTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The value that ADRSRow.AFBR returns, and compares against before it writes.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AFBRTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AFBRTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 to VALUE3 are set to Nothing by ADRSRow.AFBR whenever it stores a different
            ''' value.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AFBRTable).VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AFBRTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AFBRTable).VALUE2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AFBRTable).VALUE2Column, value)
                End Set
            End Property

            Public Property VALUE3() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AFBRTable).VALUE3Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AFBRTable).VALUE3Column, value)
                End Set
            End Property

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Child table of ADRS with the same key and value columns as AFBRTable, but without VALUE1 to
    ''' VALUE3 and their ColFunction tags.
    ''' </summary>
    Public Class ANSVORTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructors"

        ''' <summary>
        ''' As in AFBRTable, the protected constructor serves Clone and leaves the table without a
        ''' parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ANSVOR")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Sub New(ByVal parentTable As ADRSTable)
            MyBase.New("ANSVOR", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

#End Region

#Region "Clone"

        ''' <summary>
        ''' Returns InitClone applied to a fresh ANSVORTable with no parent.
        ''' </summary>
        Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ANSVORTable)
        End Function

#End Region

#Region "Columns"

        ''' <summary>
        ''' Same column definitions as AFBRTable up to VALUEDB; PKEY is again the column flagged
        ''' IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})


        ''' <summary>
        ''' Columns are registered in the same order as in AFBRTable, ending at VALUEDB.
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

#End Region

#Region "Init Row"

        ''' <summary>
        ''' Copies RowIdentifier into the primary-key column, so each new ANSVOR row has a key from
        ''' the start.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates an ANSVORRow bound to this table and passes it through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New ANSVORRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ANSVORRow)
            End Get
        End Property

#End Region

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.TableKind_THREE
            End Get
        End Property

#Region "Row Class"

        ''' <summary>
        ''' Typed row for ANSVORTable; like AFBRRow it casts its container on every access, and it
        ''' has no VALUE1 to VALUE3 properties.
        ''' </summary>
        Public Class ANSVORRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ANSVORTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Primary key of the row; the container cast throws if the row belongs to a table that
            ''' is not an ANSVORTable.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, ANSVORTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, ANSVORTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Parent link that holds the PKEY of an ADRS row.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, ANSVORTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, ANSVORTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, ANSVORTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, ANSVORTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, ANSVORTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, ANSVORTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, ANSVORTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, ANSVORTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, ANSVORTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, ANSVORTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, ANSVORTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, ANSVORTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last column of this table; it has no description columns after it.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, ANSVORTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, ANSVORTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

End Class
End Namespace
