' Gives each LKOS row typed access to its child tables. Every child is found through the child
' table's REFPKEY column index, looked up with the parent's PKEY. Single-value children (ADRSNR,
' GEBONR, GRUID, PROJECT, USERDATAENIDBER, USERDATZUIDBER, UZ, ZTRGICD) go through a *_Row
' accessor that returns the first match or creates and adds one; a string property reads or writes
' that row's VALUEDB, and a _DESC property reads its VALUE. MNGIDBER and _RELA_RELA children are
' reached by position, optionally padding the child table up to that position, and these two plus
' LKOSST03 are also exposed as whole sequences. Each child row these accessors create gets REFPKEY
' set to the parent's PKEY and a fresh hyphen-free GUID as its own PKEY.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen

Namespace BaseTypes.P6.LKOS

Partial Public Class LKOSView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class LKOSTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class LKOSRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Read-only sequence of every LKOSST03 child of this row; unlike the *_Row accessors
            ''' below, it never adds child rows.
            ''' </summary>
            Public ReadOnly Property LKOSST03_Rows As IEnumerable(Of LKOSST03View.LKOSST03Table.LKOSST03Row)
                Get
                    Dim childTbl As LKOSST03View.LKOSST03Table = GetSafeChildTableProperties("LKOSST03")
                    ' The index on REFPKEY groups child rows by parent key, so Rows(PKEY) selects
                    ' the children whose REFPKEY equals this row's PKEY, which AsEnumerable then
                    ' exposes as typed LKOSST03 rows.
                    Return childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of LKOSST03View.LKOSST03Table.LKOSST03Row)()
                End Get
            End Property
            ''' <summary>
            ''' Returns the MNGIDBER child at position rowIndex among this row's children. With
            ''' ensureRow False a missing position gives Nothing; with True the child table is
            ''' padded with new rows until the position exists, and the row created last is
            ''' returned. MNGEl uses both modes.
            ''' </summary>
            Public ReadOnly Property MNGIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As MNGIDBERView.MNGIDBERTable.MNGIDBERRow
                Get
                    Dim result As MNGIDBERView.MNGIDBERTable.MNGIDBERRow
                    Dim currentTbl As MNGIDBERView.MNGIDBERTable = GetSafeChildTableProperties("MNGIDBER")
                    Dim idx As ModelColumnIndex = currentTbl.IndexContainer.GetIndex(currentTbl.REFPKEYColumn)
                    ' rowCol is looked up once, before any rows are added; the padding loop below
                    ' rereads its Count after each AddRow, so the loop relies on each added row
                    ' raising that Count in order to end.
                    Dim rowCol As ModelRowCollection = idx.Rows(PKEY)
                    ' Count > rowIndex means the position already exists: with 3 children, indexes
                    ' 0 to 2 are returned directly and 3 falls through to the Else branch.
                    If rowCol.Count > rowIndex Then
                        result = rowCol(rowIndex)
                    Else
                        If ensureRow Then
                            ' Do...Loop While runs the body before testing, which fits here
                            ' because this branch is only reached when Count <= rowIndex, so at
                            ' least one row is needed. Example: rowIndex 2 with no children adds
                            ' rows with IDX 0, 1 and 2 and returns the IDX 2 row.
                            Do
                                result = currentTbl.NewRow
                                ' The "N" format yields 32 hex digits with no hyphens, giving the
                                ' new child its own key.
                                result.PKEY = System.Guid.NewGuid.ToString("N")
                                ' REFPKEY is what the REFPKEY index groups by; without it the new
                                ' row would not be found again through idx.Rows(PKEY) for this
                                ' parent.
                                result.REFPKEY = PKEY
                                ' Read before AddRow, Count equals the number of children already
                                ' present, so IDX records the row's zero-based position: the first
                                ' padded row gets 0 when no children exist.
                                result.IDX = rowCol.Count
                                currentTbl.AddRow(result)
                            Loop While rowCol.Count <= rowIndex
                        Else
                            ' Read mode creates nothing, so the MNGEl getter can report a missing
                            ' position as Nothing without changing the table.
                            result = Nothing
                        End If
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Every MNGIDBER child of this parent, without creating any.
            ''' </summary>
            Public ReadOnly Property MNGIDBER_Rows As IEnumerable(Of MNGIDBERView.MNGIDBERTable.MNGIDBERRow)
                Get
                    Dim childTbl As MNGIDBERView.MNGIDBERTable = GetSafeChildTableProperties("MNGIDBER")
                    Return childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of MNGIDBERView.MNGIDBERTable.MNGIDBERRow)()
                End Get
            End Property
            ''' <summary>
            ''' Indexed string view over the MNGIDBER children's VALUEDB. Reading a missing position
            ''' returns Nothing and leaves the table unchanged; writing first creates any missing
            ''' rows up to index. Example: with one child, MNGEl(3) = "x" adds rows with IDX 1, 2
            ''' and 3 and sets VALUEDB only on the IDX 3 row, leaving it unset on the other two.
            ''' </summary>
            Public Property MNGEl(index As Integer) As String
                Get
                    Dim result As MNGIDBERView.MNGIDBERTable.MNGIDBERRow
                    result = Me.MNGIDBER_Row(index)
                    If result IsNot Nothing Then
                        Return result.VALUEDB
                    Else
                        Return Nothing
                    End If
                End Get
                Set
                    ' ensureRow True makes MNGIDBER_Row create the row when absent, so the
                    ' assignment has a row to write to.
                    Me.MNGIDBER_Row(index, True).VALUEDB = value
                End Set
            End Property
            ''' <summary>
            ''' Returns the single ADRSNR child of this parent. When none exists, a new row keyed by
            ''' a fresh GUID is created and added, so even a read through ADRSNR or ADRSNR_DESC adds
            ''' a child row the first time.
            ''' </summary>
            Public ReadOnly Property ADRSNR_Row As ADRSNRTable.ADRSNRRow
                Get
                    Dim result As ADRSNRTable.ADRSNRRow
                    Dim currentTbl As ADRSNRTable = GetSafeChildTableProperties("ADRSNR")
                    Dim idx As ModelColumnIndex = currentTbl.IndexContainer.GetIndex(currentTbl.REFPKEYColumn)
                    Dim rowCol As ModelRowCollection = idx.Rows(PKEY)
                    ' Only position 0 is used; further rows with the same REFPKEY are not
                    ' reachable through this accessor.
                    If rowCol.Count <> 0 Then
                        result = rowCol(0)
                    Else
                        ' NewRow runs InitRow, which writes the row's RowIdentifier into the
                        ' primary key column; the GUID assigned next then sets PKEY explicitly.
                        result = currentTbl.NewRow
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        currentTbl.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Reads and writes the ADRSNR child's VALUEDB, creating that child on first use
            ''' through ADRSNR_Row.
            ''' </summary>
            Public Property ADRSNR As String
                Get
                    Return ADRSNR_Row.VALUEDB
                End Get
                Set
                    ' The row is fetched once so all writes below land on the same row, and the
                    ' create-if-missing step runs at most once per assignment.
                    Dim currentRow As ADRSNRTable.ADRSNRRow = ADRSNR_Row
                    ' Writes happen only when Compare.String does not report the old and new
                    ' values as equal, so assigning the current value leaves VALUE, VALUE1 and
                    ' VALUE2 untouched.
                    If Not Compare.String(currentRow.VALUEDB, value) Then
                        currentRow.VALUEDB = value
                        ' VALUE receives the same value, so ADRSNR_DESC returns the new value
                        ' until other code replaces VALUE.
                        currentRow.VALUE = value
                        ' VALUE1 and VALUE2 are the columns AddColumns tags with ColFunction
                        ' "email" and "phone"; clearing them keeps details tied to the previous
                        ' VALUEDB from staying with the new one. The other setters in this class
                        ' change only VALUEDB and VALUE.
                        currentRow.VALUE1 = Nothing : currentRow.VALUE2 = Nothing
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE, which the ADRSNR setter keeps equal to VALUEDB; it can differ when
            ''' VALUE is filled by other code.
            ''' </summary>
            Public ReadOnly Property ADRSNR_DESC As String
                Get
                    Return ADRSNR_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same first-or-create lookup as ADRSNR_Row, for the GEBONR child.
            ''' </summary>
            Public ReadOnly Property GEBONR_Row As GEBONRTable.GEBONRRow
                Get
                    Dim result As GEBONRTable.GEBONRRow
                    Dim currentTbl As GEBONRTable = GetSafeChildTableProperties("GEBONR")
                    Dim idx As ModelColumnIndex = currentTbl.IndexContainer.GetIndex(currentTbl.REFPKEYColumn)
                    Dim rowCol As ModelRowCollection = idx.Rows(PKEY)
                    If rowCol.Count <> 0 Then
                        result = rowCol(0)
                    Else
                        result = currentTbl.NewRow
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        currentTbl.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Reads and writes the GEBONR child's VALUEDB, creating the child through GEBONR_Row
            ''' when it is missing.
            ''' </summary>
            Public Property GEBONR As String
                Get
                    Return GEBONR_Row.VALUEDB
                End Get
                Set
                    Dim currentRow As GEBONRTable.GEBONRRow = GEBONR_Row
                    ' Same change check as ADRSNR; here no VALUE1 or VALUE2 reset follows.
                    If Not Compare.String(currentRow.VALUEDB, value) Then
                        currentRow.VALUEDB = value
                        currentRow.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Reading this also creates the GEBONR child when missing.
            ''' </summary>
            Public ReadOnly Property GEBONR_DESC As String
                Get
                    Return GEBONR_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' First-or-create lookup for the GRUID child; a read through GRUID or GRUID_DESC may
            ''' therefore add a row.
            ''' </summary>
            Public ReadOnly Property GRUID_Row As GRUIDTable.GRUIDRow
                Get
                    Dim result As GRUIDTable.GRUIDRow
                    Dim currentTbl As GRUIDTable = GetSafeChildTableProperties("GRUID")
                    Dim idx As ModelColumnIndex = currentTbl.IndexContainer.GetIndex(currentTbl.REFPKEYColumn)
                    Dim rowCol As ModelRowCollection = idx.Rows(PKEY)
                    If rowCol.Count <> 0 Then
                        result = rowCol(0)
                    Else
                        result = currentTbl.NewRow
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        currentTbl.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            Public Property GRUID As String
                Get
                    Return GRUID_Row.VALUEDB
                End Get
                Set
                    Dim currentRow As GRUIDTable.GRUIDRow = GRUID_Row
                    ' VALUEDB and VALUE are updated together, and only when the value changes.
                    If Not Compare.String(currentRow.VALUEDB, value) Then
                        currentRow.VALUEDB = value
                        currentRow.VALUE = value
                    End If
                End Set
            End Property
            Public ReadOnly Property GRUID_DESC As String
                Get
                    Return GRUID_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' First-or-create lookup for the PROJECT child, taking the first match when several
            ''' exist.
            ''' </summary>
            Public ReadOnly Property PROJECT_Row As PROJECTTable.PROJECTRow
                Get
                    Dim result As PROJECTTable.PROJECTRow
                    Dim currentTbl As PROJECTTable = GetSafeChildTableProperties("PROJECT")
                    Dim idx As ModelColumnIndex = currentTbl.IndexContainer.GetIndex(currentTbl.REFPKEYColumn)
                    Dim rowCol As ModelRowCollection = idx.Rows(PKEY)
                    If rowCol.Count <> 0 Then
                        result = rowCol(0)
                    Else
                        result = currentTbl.NewRow
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        currentTbl.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            Public Property PROJECT As String
                Get
                    Return PROJECT_Row.VALUEDB
                End Get
                Set
                    Dim currentRow As PROJECTTable.PROJECTRow = PROJECT_Row
                    ' Assigning an equal value writes nothing, so VALUE keeps whatever it held.
                    If Not Compare.String(currentRow.VALUEDB, value) Then
                        currentRow.VALUEDB = value
                        currentRow.VALUE = value
                    End If
                End Set
            End Property
            Public ReadOnly Property PROJECT_DESC As String
                Get
                    Return PROJECT_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' First-or-create lookup for the USERDATAENIDBER child, which backs LastModifiedBy.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Dim currentTbl As USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")
                    Dim idx As ModelColumnIndex = currentTbl.IndexContainer.GetIndex(currentTbl.REFPKEYColumn)
                    Dim rowCol As ModelRowCollection = idx.Rows(PKEY)
                    If rowCol.Count <> 0 Then
                        result = rowCol(0)
                    Else
                        result = currentTbl.NewRow
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        currentTbl.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Named differently from its child table: LastModifiedBy reads and writes
            ''' USERDATAENIDBER's VALUEDB, and LastModifiedBy_DESC reads its VALUE.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set
                    Dim currentRow As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
                    If Not Compare.String(currentRow.VALUEDB, value) Then
                        currentRow.VALUEDB = value
                        currentRow.VALUE = value
                    End If
                End Set
            End Property
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' First-or-create lookup for the USERDATZUIDBER child, which backs Author.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Dim currentTbl As USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")
                    Dim idx As ModelColumnIndex = currentTbl.IndexContainer.GetIndex(currentTbl.REFPKEYColumn)
                    Dim rowCol As ModelRowCollection = idx.Rows(PKEY)
                    If rowCol.Count <> 0 Then
                        result = rowCol(0)
                    Else
                        result = currentTbl.NewRow
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        currentTbl.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Reads and writes USERDATZUIDBER's VALUEDB; Author_DESC reads the same row's VALUE.
            ''' </summary>
            Public Property Author As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set
                    Dim currentRow As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
                    If Not Compare.String(currentRow.VALUEDB, value) Then
                        currentRow.VALUEDB = value
                        currentRow.VALUE = value
                    End If
                End Set
            End Property
            Public ReadOnly Property Author_DESC As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' First-or-create lookup for the UZ child; UZ and UZ_DESC both go through it.
            ''' </summary>
            Public ReadOnly Property UZ_Row As UZTable.UZRow
                Get
                    Dim result As UZTable.UZRow
                    Dim currentTbl As UZTable = GetSafeChildTableProperties("UZ")
                    Dim idx As ModelColumnIndex = currentTbl.IndexContainer.GetIndex(currentTbl.REFPKEYColumn)
                    Dim rowCol As ModelRowCollection = idx.Rows(PKEY)
                    If rowCol.Count <> 0 Then
                        result = rowCol(0)
                    Else
                        result = currentTbl.NewRow
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        currentTbl.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            Public Property UZ As String
                Get
                    Return UZ_Row.VALUEDB
                End Get
                Set
                    Dim currentRow As UZTable.UZRow = UZ_Row
                    If Not Compare.String(currentRow.VALUEDB, value) Then
                        currentRow.VALUEDB = value
                        currentRow.VALUE = value
                    End If
                End Set
            End Property
            Public ReadOnly Property UZ_DESC As String
                Get
                    Return UZ_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' First-or-create lookup for the ZTRGICD child; ZTRGICD and ZTRGICD_DESC both go
            ''' through it.
            ''' </summary>
            Public ReadOnly Property ZTRGICD_Row As ZTRGICDTable.ZTRGICDRow
                Get
                    Dim result As ZTRGICDTable.ZTRGICDRow
                    Dim currentTbl As ZTRGICDTable = GetSafeChildTableProperties("ZTRGICD")
                    Dim idx As ModelColumnIndex = currentTbl.IndexContainer.GetIndex(currentTbl.REFPKEYColumn)
                    Dim rowCol As ModelRowCollection = idx.Rows(PKEY)
                    If rowCol.Count <> 0 Then
                        result = rowCol(0)
                    Else
                        result = currentTbl.NewRow
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        currentTbl.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            Public Property ZTRGICD As String
                Get
                    Return ZTRGICD_Row.VALUEDB
                End Get
                Set
                    Dim currentRow As ZTRGICDTable.ZTRGICDRow = ZTRGICD_Row
                    If Not Compare.String(currentRow.VALUEDB, value) Then
                        currentRow.VALUEDB = value
                        currentRow.VALUE = value
                    End If
                End Set
            End Property
            Public ReadOnly Property ZTRGICD_DESC As String
                Get
                    Return ZTRGICD_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Positional accessor for _RELA_RELA children with the same rules as MNGIDBER_Row,
            ''' except that padded rows get no IDX assignment, so their IDX is whatever NewRow
            ''' leaves.
            ''' </summary>
            Public ReadOnly Property _RELA_RELA_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As _RELA_RELAView._RELA_RELATable._RELA_RELARow
                Get
                    Dim result As _RELA_RELAView._RELA_RELATable._RELA_RELARow
                    Dim currentTbl As _RELA_RELAView._RELA_RELATable = GetSafeChildTableProperties("_RELA_RELA")
                    Dim idx As ModelColumnIndex = currentTbl.IndexContainer.GetIndex(currentTbl.REFPKEYColumn)
                    Dim rowCol As ModelRowCollection = idx.Rows(PKEY)
                    If rowCol.Count > rowIndex Then
                        result = rowCol(rowIndex)
                    Else
                        If ensureRow Then
                            ' Adds rows until Count exceeds rowIndex and returns the last row
                            ' created.
                            Do
                                result = currentTbl.NewRow
                                result.PKEY = System.Guid.NewGuid.ToString("N")
                                result.REFPKEY = PKEY
                                currentTbl.AddRow(result)
                            Loop While rowCol.Count <= rowIndex
                        Else
                            result = Nothing
                        End If
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Every _RELA_RELA child of this parent, without creating any.
            ''' </summary>
            Public ReadOnly Property _RELA_RELA_Rows As IEnumerable(Of _RELA_RELAView._RELA_RELATable._RELA_RELARow)
                Get
                    Dim childTbl As _RELA_RELAView._RELA_RELATable = GetSafeChildTableProperties("_RELA_RELA")
                    Return childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of _RELA_RELAView._RELA_RELATable._RELA_RELARow)()
                End Get
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Column set and typed row class for the ADRSNR child table, whose rows link to an LKOS row
    ''' through REFPKEY.
    ''' </summary>
    Public Class ADRSNRTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column here flagged IsPKey; the LKOSRow accessors fill it with a GUID
        ''' for rows they create.
        ''' </summary>
        Public Readonly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        ''' <summary>
        ''' Holds the parent LKOS row's PKEY; LKOSRow finds children through an index on this
        ''' column.
        ''' </summary>
        Public Readonly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
        ''' <summary>
        ''' Position among siblings; ADRSNR_Row never assigns it.
        ''' </summary>
        Public Readonly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
        Public Readonly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
        Public Readonly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
        Public Readonly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
        Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        ''' <summary>
        ''' VALUEDB is what the ADRSNR property reads and compares; the setter copies the same value
        ''' into VALUE.
        ''' </summary>
        Public Readonly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
        ''' <summary>
        ''' VALUE1 and VALUE2 receive ColFunction tags in AddColumns and are cleared whenever ADRSNR
        ''' changes.
        ''' </summary>
        Public Readonly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1")
        Public Readonly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2")
#Region "Constructor"
        ''' <summary>
        ''' Parameterless form without a parent table, used by Clone.
        ''' </summary>
        Protected Sub New()
            ' In VB the ReadOnly column fields are initialized right after this base call, so
            ' AddColumns below finds them already created.
            MyBase.New("ADRSNR")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Form used with an owning LKOSTable, which is passed to the base constructor with the
        ''' table name.
        ''' </summary>
        Public Sub New(parentTable As LKOSTable)
            MyBase.New("ADRSNR", parentTable)
            AddColumns()
            InitClass()
        End Sub
#End Region
#Region "Clone"
        ''' <summary>
        ''' Builds an empty ADRSNRTable through the protected constructor, so the copy gets no
        ''' parent table argument, and hands it to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ADRSNRTable())
        End Function
#End Region
#Region "Init/Add Columns"
        ''' <summary>
        ''' Registers the column objects in a fixed order; VALUE1 and VALUE2 get their ColFunction
        ''' extended property right after being added.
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
            ' The "!" operator is dictionary access with the string key "ColFunction".
            VALUE1Column.ExtendedProperties!ColFunction = "email"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties!ColFunction = "phone"
        End Sub
        ''' <summary>
        ''' NewRow sends each row it creates through here; the primary key column starts out as the
        ''' row's RowIdentifier, which LKOSRow's accessors then overwrite with a GUID for the child
        ''' rows they add.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Creates a typed row bound to this table, then initializes its key through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSNRRow(Me))
        End Function
        ''' <summary>
        ''' Reports ADRSNRRow as the row class so callers can check or build rows of the matching
        ''' type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(ADRSNRRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return enumTableKind.Entity
            End Get
        End Property
#End Region
#Region "Row"
        ''' <summary>
        ''' Each property reads or writes its column by casting _container to ADRSNRTable to reach
        ''' that table's column objects, so the row must belong to an ADRSNRTable or CType throws
        ''' InvalidCastException.
        ''' </summary>
        Public Class ADRSNRRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As ADRSNRTable)
                MyBase.New(table)
            End Sub 'New
            ''' <summary>
            ''' Primary key; LKOSRow assigns a hyphen-free GUID here for children it creates.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSNRTable).PKEYColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ADRSNRTable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Parent link, matched against LKOSRow.PKEY through the REFPKEY index.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSNRTable).REFPKEYColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ADRSNRTable).REFPKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' The only Integer column; every other column here holds strings.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, ADRSNRTable).IDXColumn)
                End Get
                Set
                    [Set](Of Integer)(CType(_container, ADRSNRTable).IDXColumn, Value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSNRTable).VALUEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ADRSNRTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSNRTable).VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ADRSNRTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSNRTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ADRSNRTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSNRTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ADRSNRTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Stored value read by ADRSNR and compared by its setter before any write.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSNRTable).VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ADRSNRTable).VALUEDBColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Cleared to Nothing by the ADRSNR setter on every change of VALUEDB.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSNRTable).VALUE1Column)
                End Get
                Set
                    [Set](Of String)(CType(_container, ADRSNRTable).VALUE1Column, Value)
                End Set
            End Property
            Public Property VALUE2 As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSNRTable).VALUE2Column)
                End Get
                Set
                    [Set](Of String)(CType(_container, ADRSNRTable).VALUE2Column, Value)
                End Set
            End Property
        End Class
#End Region
    End Class

    Partial Public Class GEBONRTable
        Inherits ObroFen.Data.Specialized.ModelTable

    End Class

End Class

End Namespace
