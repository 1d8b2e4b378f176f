' Gives each RGPORow typed access to child rows that point back to it through REFPKEY, and defines
' two of those child tables, GEBONRTable and GRUIDTable, which have the same column set. The
' single-value children (GEBONR, GRUID, MAGEKY, USERDATAENIDBER, USERDATZUIDBER) are looked up in
' an index on their REFPKEYColumn and created on first access with a fresh GUID key, so even
' reading one of their values can add a row. MNGIDBER is a multi-row child keyed by REFPKEY plus
' IDDB: callers choose one occurrence with skipRows, and can have missing occurrences created. The
' string wrappers then read or write VALUEDB and VALUE on the row that was found.
Imports System.Drawing
Imports System.Windows.Controls
Imports System.Windows.Documents
Imports System.Windows.Ink
Imports System.Windows.Media.Animation
Imports PatConstants
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6.RGPO
Imports LibGlobal04

Namespace BaseTypes.P6.RGPO

    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Special Row Access"

        Partial Public Class RGPOTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class RGPORow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Finds the MNGIDBER child row of this row whose IDDB equals id, or creates rows
                ''' when ensureRow is set. skipRows is a zero-based occurrence number among the rows
                ''' that share the same id.
                ''' </summary>
                Public ReadOnly Property MNGIDBER_Row(ByVal id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As MNGIDBERView.MNGIDBERTable.MNGIDBERRow
                    Get
                        ' The child table registered as "MNGIDBER" must exist and be an
                        ' MNGIDBERTable. Otherwise TryCast yields Nothing and the index lookup on
                        ' the next line throws.
                        Dim table As MNGIDBERView.MNGIDBERTable = TryCast(GetSafeChildTableProperties("MNGIDBER"), MNGIDBERView.MNGIDBERTable)
                        ' Uses a composite index over REFPKEY and IDDB. The lookup values PKEY and
                        ' id are passed in the same order as the columns, so the result holds only
                        ' this parent's rows for this id.
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(PKEY, id)

                        ' Occurrence skipRows exists only when Count is at least skipRows + 1. For
                        ' example, with 2 matches, skipRows 1 returns the second one and skipRows
                        ' 2 falls through.
                        If rows.Count > skipRows Then
                            Return DirectCast(rows(skipRows), MNGIDBERView.MNGIDBERTable.MNGIDBERRow)
                        End If
                        ' Without ensureRow a miss returns Nothing, and the table is left
                        ' unchanged.
                        If ensureRow Then
                            Dim result As MNGIDBERView.MNGIDBERTable.MNGIDBERRow = Nothing
                            ' Adds rows until occurrence skipRows exists. It returns the last row
                            ' added, which is the one at position skipRows. If the collection
                            ' grows with each AddRow, skipRows = 2 with no existing rows adds
                            ' three rows with IDX 0, 1 and 2.
                            Do
                                result = DirectCast(table.NewRow(), MNGIDBERView.MNGIDBERTable.MNGIDBERRow)
                                ' The "N" format gives 32 hex digits without hyphens, so each new
                                ' child row gets its own key.
                                result.PKEY = Guid.NewGuid.ToString("N")
                                ' Setting REFPKEY to this row's PKEY is what makes the new row
                                ' show up in the REFPKEY-based indexes used throughout this class.
                                result.REFPKEY = PKEY
                                ' IDX takes the match count before this row is added, so the rows
                                ' created for one id are numbered 0, 1, 2 in creation order.
                                result.IDX = rows.Count
                                result.IDDB = id
                                table.AddRow(result)
                            Loop While rows.Count <= skipRows
                            Return result
                        End If
                        Return Nothing

                    End Get
                End Property

                ''' <summary>
                ''' Returns every MNGIDBER child of this row, whatever its IDDB, in the order the
                ''' REFPKEY index yields them. It never creates rows and is empty when there are
                ''' none.
                ''' </summary>
                Public ReadOnly Property MNGIDBER_Rows As IEnumerable(Of MNGIDBERView.MNGIDBERTable.MNGIDBERRow)
                    Get
                        Dim table As MNGIDBERView.MNGIDBERTable = TryCast(GetSafeChildTableProperties("MNGIDBER"), MNGIDBERView.MNGIDBERTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)

                        Return rows.AsEnumerable(Of MNGIDBERView.MNGIDBERTable.MNGIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Returns all MNGIDBER children of this row with the given IDDB, which are the
                ''' rows MNGIDBER_Row picks from by skipRows. It never creates rows.
                ''' </summary>
                Public ReadOnly Property MNGIDBER_Rows(ByVal id As String) As IEnumerable(Of MNGIDBERView.MNGIDBERTable.MNGIDBERRow)
                    Get
                        Dim table As MNGIDBERView.MNGIDBERTable = TryCast(GetSafeChildTableProperties("MNGIDBER"), MNGIDBERView.MNGIDBERTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(PKEY, id)

                        Return rows.AsEnumerable(Of MNGIDBERView.MNGIDBERTable.MNGIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Reads or writes IDDB on the row that MNGIDBER_Row finds for the given index
                ''' argument.
                ''' </summary>
                Public Property MNGId(ByVal index As Integer) As String
                    Get
                        ' The null-conditional operator returns Nothing instead of throwing when
                        ' no row is found.
                        Return MNGIDBER_Row(index, False)?.IDDB
                    End Get
                    Set(value As String)
                        ' ensureRow is True, so the setter always has a row to write to. Changing
                        ' IDDB moves the row to a different (REFPKEY, IDDB) key, so later lookups
                        ' by the old value no longer find it.
                        MNGIDBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Reads or writes VALUEDB of occurrence skipRows among this row's MNGIDBER
                ''' children whose IDDB equals id.
                ''' </summary>
                Public Property MNGEl(ByVal id As String, Optional skipRows As Integer = 0) As String
                    Get
                        ' ensureRow is False, so a getter call never adds rows; a missing
                        ' occurrence reads as Nothing.
                        Dim row = MNGIDBER_Row(id, False, skipRows)
                        If row IsNot Nothing Then
                            Return row.VALUEDB
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Unlike the single-value setters further down, this writes VALUEDB every
                        ' time and leaves VALUE alone. With ensureRow set it may first create
                        ' rows: setting MNGEl("x", 1) when no "x" row exists adds two rows and
                        ' writes to the second.
                        MNGIDBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Same read-or-create pattern as MNGId, but it reads or writes VALUEDB of the row
                ''' that MNGIDBER_Row finds for the index argument.
                ''' </summary>
                Public Property MNGEl(ByVal index As Integer) As String
                    Get
                        Dim row = MNGIDBER_Row(index, False)
                        If row IsNot Nothing Then
                            Return row.VALUEDB
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Creates the row if needed before writing, so this setter never hits
                        ' Nothing.
                        MNGIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Returns this row's single GEBONR child. Even a read creates and adds that child
                ''' the first time, so the table can gain rows from getters alone.
                ''' </summary>
                Public ReadOnly Property GEBONR_Row As GEBONRTable.GEBONRRow
                    Get
                        ' The child table registered as "GEBONR" must be a GEBONRTable, otherwise
                        ' the next line throws on Nothing.
                        Dim table As GEBONRTable = TryCast(GetSafeChildTableProperties("GEBONR"), GEBONRTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)

                        ' Only the first match is used. Any further rows with the same REFPKEY are
                        ' ignored by every accessor built on this property.
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), GEBONRTable.GEBONRRow)
                        End If
                        ' The new row gets a GUID primary key and the parent link. IDX keeps its
                        ' column default of 0, and the value columns stay Nothing until set.
                        Dim result As GEBONRTable.GEBONRRow = DirectCast(table.NewRow(), GEBONRTable.GEBONRRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        table.AddRow(result)

                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Read goes through GEBONR_Row, so reading on a row with no GEBONR child creates
                ''' one and returns its VALUEDB, which is still Nothing.
                ''' </summary>
                Public Property GEBONR As String
                    Get
                        Return GEBONR_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row = GEBONR_Row
                        ' The row is written only when CommonFunctions.Compare.String reports a
                        ' difference, so assigning the current value leaves both columns
                        ' untouched.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            ' VALUE gets the same raw value as VALUEDB, so GEBONR_DESC returns
                            ' what was just set until something else writes VALUE.
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE rather than VALUEDB from the same child row, and also creates that
                ''' row if it is missing.
                ''' </summary>
                Public ReadOnly Property GEBONR_DESC As String
                    Get
                        Return GEBONR_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create pattern as GEBONR_Row, applied to the child table registered
                ''' as "GRUID"; only the first matching row is ever used.
                ''' </summary>
                Public ReadOnly Property GRUID_Row As GRUIDTable.GRUIDRow
                    Get
                        Dim table As GRUIDTable = TryCast(GetSafeChildTableProperties("GRUID"), GRUIDTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)

                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), GRUIDTable.GRUIDRow)
                        End If
                        Dim result As GRUIDTable.GRUIDRow = DirectCast(table.NewRow(), GRUIDTable.GRUIDRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        table.AddRow(result)

                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB of the GRUID child; the setter writes VALUEDB and VALUE together,
                ''' and only when Compare.String reports a change.
                ''' </summary>
                Public Property GRUID As String
                    Get
                        Return GRUID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row = GRUID_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the GRUID child, creating the row if it is missing.
                ''' </summary>
                Public ReadOnly Property GRUID_DESC As String
                    Get
                        Return GRUID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create pattern applied to the child table registered as "MAGEKY".
                ''' </summary>
                Public ReadOnly Property MAGEKY_Row As MAGEKYTable.MAGEKYRow
                    Get
                        Dim table As MAGEKYTable = TryCast(GetSafeChildTableProperties("MAGEKY"), MAGEKYTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)

                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), MAGEKYTable.MAGEKYRow)
                        End If
                        Dim result As MAGEKYTable.MAGEKYRow = DirectCast(table.NewRow(), MAGEKYTable.MAGEKYRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        table.AddRow(result)

                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB of the MAGEKY child; the setter writes VALUEDB and VALUE together,
                ''' and only on a change.
                ''' </summary>
                Public Property MAGEKY As String
                    Get
                        Return MAGEKY_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row = MAGEKY_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the MAGEKY child, creating the row if it is missing.
                ''' </summary>
                Public ReadOnly Property MAGEKY_DESC As String
                    Get
                        Return MAGEKY_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create pattern applied to the child table registered as
                ''' "USERDATAENIDBER".
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim table As USERDATAENIDBERTable = TryCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)

                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        End If
                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(table.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        table.AddRow(result)

                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Stored in the USERDATAENIDBER child row: reads VALUEDB, and writes VALUEDB and
                ''' VALUE together only when Compare.String reports a change.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row = USERDATAENIDBER_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the USERDATAENIDBER child, creating the row if it is missing.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create pattern applied to the child table registered as
                ''' "USERDATZUIDBER".
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim table As USERDATZUIDBERTable = TryCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)

                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        End If
                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(table.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        table.AddRow(result)

                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Stored in the USERDATZUIDBER child row, with the same compare-then-write-both
                ''' rule as LastModifiedBy.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row = USERDATZUIDBER_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the USERDATZUIDBER child, creating the row if it is missing.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

#End Region

        ''' <summary>Mengumpasan alle Intale der Kennung=GEBONR ineinerm Datenpaket</summary>
        Public Class GEBONRTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Builds a table with no parent; Clone relies on it. Both constructors run AddColumns
            ''' and then InitClass, so a clone has the same columns as a table built under an
            ''' RGPOTable.
            ''' </summary>
            Protected Sub New()
                MyBase.New("GEBONR")
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Attaches the table to an RGPOTable under the name "GEBONR", the name RGPORow passes
            ''' to GetSafeChildTableProperties.
            ''' </summary>
            Public Sub New(parentTable As RGPOTable)
                MyBase.New("GEBONR", parentTable)
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Passes a new parentless GEBONRTable to InitClone and returns whatever InitClone
            ''' produces.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New GEBONRTable())
            End Function

            ''' <summary>
            ''' Flagged IsPKey, and starts as Nothing until InitRow or a caller sets it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the PKEY of the owning RGPORow; RGPORow builds its lookup index on this
            ''' column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' Defaults to 0; the single-value accessors in RGPORow never change it.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Registers the column fields on Columns in this fixed order.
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

            ''' <summary>
            ''' Seeds the primary-key column with the row's RowIdentifier. The RGPORow accessors
            ''' then overwrite PKEY with a GUID right after NewRow.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function


            ''' <summary>
            ''' Creates and initialises the row but does not add it; callers must call AddRow, as
            ''' RGPORow does.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New GEBONRRow(Me))

            End Function

            ''' <summary>
            ''' Reports GEBONRRow as the row type this table produces, the type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(GEBONRRow)
                End Get
            End Property


            ''' <summary>
            ''' Typed row whose properties reach the column fields by casting _container to
            ''' GEBONRTable. A row whose container is of another type throws InvalidCastException on
            ''' any property access.
            ''' </summary>
            Public Class GEBONRRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As GEBONRTable)
                    MyBase.New(table)

                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GEBONRTable).PKEYColumn)

                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GEBONRTable).PKEYColumn, value)

                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GEBONRTable).REFPKEYColumn)

                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GEBONRTable).REFPKEYColumn, value)

                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, GEBONRTable).IDXColumn)

                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, GEBONRTable).IDXColumn, value)

                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GEBONRTable).VALUEColumn)

                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GEBONRTable).VALUEColumn, value)

                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GEBONRTable).VALUEFICColumn)

                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GEBONRTable).VALUEFICColumn, value)

                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GEBONRTable).VALUEQMODEColumn)

                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GEBONRTable).VALUEQMODEColumn, value)

                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GEBONRTable).VALUEINFOCONDPARAMColumn)

                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GEBONRTable).VALUEINFOCONDPARAMColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the column the GEBONR wrapper reads and compares; VALUE is the one
                ''' GEBONR_DESC returns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GEBONRTable).VALUEDBColumn)

                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GEBONRTable).VALUEDBColumn, value)

                    End Set
                End Property

            End Class

            ''' <summary>
            ''' Returns the same kind as GRUIDTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.PT

                End Get
            End Property

        End Class

        ''' <summary> GRUID im Datenpaket</summary>
        Public Class GRUIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Parentless constructor used by Clone; like the public one it adds the columns before
            ''' calling InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("GRUID")
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Attaches the table to an RGPOTable under the name "GRUID", the name RGPORow looks
            ''' up.
            ''' </summary>
            Public Sub New(parentTable As RGPOTable)
                MyBase.New("GRUID", parentTable)
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Passes a new parentless GRUIDTable to InitClone and returns its result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New GRUIDTable())
            End Function

            ''' <summary>
            ''' Primary-key column, flagged IsPKey; RGPORow fills it with a GUID in "N" format.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the owning RGPORow's PKEY, the value RGPORow looks up through the REFPKEY
            ''' index.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Registers the columns in the same order as GEBONRTable, so both tables have the same
            ''' layout.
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

            ''' <summary>
            ''' Seeds the primary-key column from RowIdentifier before any caller-specific key is
            ''' assigned.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function


            ''' <summary>
            ''' Returns an initialised but unattached row; it becomes visible to index lookups only
            ''' after AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New GRUIDRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(GRUIDRow)
                End Get
            End Property


            ''' <summary>
            ''' Typed row for GRUIDTable; each property casts _container to GRUIDTable to reach its
            ''' column field.
            ''' </summary>
            Public Class GRUIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As GRUIDTable)
                    MyBase.New(table)

                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRUIDTable).PKEYColumn)

                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRUIDTable).PKEYColumn, value)

                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRUIDTable).REFPKEYColumn)

                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRUIDTable).REFPKEYColumn, value)

                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, GRUIDTable).IDXColumn)

                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, GRUIDTable).IDXColumn, value)

                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRUIDTable).VALUEColumn)

                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRUIDTable).VALUEColumn, value)

                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRUIDTable).VALUEFICColumn)

                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRUIDTable).VALUEFICColumn, value)

                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRUIDTable).VALUEQMODEColumn)

                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRUIDTable).VALUEQMODEColumn, value)

                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRUIDTable).VALUEINFOCONDPARAMColumn)

                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRUIDTable).VALUEINFOCONDPARAMColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' Backs the GRUID wrapper on RGPORow, while VALUE backs GRUID_DESC.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRUIDTable).VALUEDBColumn)

                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, GRUIDTable).VALUEDBColumn, value)

                    End Set
                End Property

            End Class

            ''' <summary>
            ''' Returns the same kind as GEBONRTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.PT

                End Get
            End Property

        End Class

    End Class

End Namespace
