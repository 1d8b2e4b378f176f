' Gives each TALA row lookup values kept in separate child tables, linked by the child's REFPKEY
' holding the parent's PKEY. For most lookups, a _Row getter finds the first linked child row
' through the table's REFPKEY index, or creates and adds one. A string property reads or writes
' that child's VALUEDB, and a _DESC property reads its VALUE. Because the _Row getters create
' rows, even reading a lookup value can add a child row. TAXZHLÜBER is the multi-valued case: its
' rows are addressed by position and are only created when asked for. ALLGDATIDTable and
' AUFGBLM02Table define child tables with the PKEY, REFPKEY, IDX and VALUE-style column layout.
Option Strict Off
Option Explicit On

Imports System.ComponentModel

Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports PatConstants

Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports System.Linq

Namespace BaseTypes.P6.TALA
Partial Public Class TALAView
    
    Inherits ObroFen.Data.Specialized.ModelView
    
    Partial Public Class TALATable
        Inherits ObroFen.Data.Specialized.ModelTable
        
        Partial Public Class TALARow
            Inherits ObroFen.Data.ModelRow
            
            #Region "Related Rows ENTFSTGSL2"
            
            ''' <summary>
            ''' Find-or-create accessor for this row's single ENTFSTGSL2 child; callers never
            ''' receive Nothing, because a missing child is created and added to the table before it
            ''' is returned.
            ''' </summary>
            Public ReadOnly Property ENTFSTGSL2_Row() As ENTFSTGSL2Table.ENTFSTGSL2Row
                Get
                    ' The child table comes from the base class by name and is converted with
                    ' CType, so a table registered under this name with a different type makes
                    ' CType throw InvalidCastException.
                    Dim tblENTFSTGSL2 = CType(Me.GetSafeChildTableProperties("ENTFSTGSL2"), ENTFSTGSL2Table)
                    ' The REFPKEY column index yields every child row whose REFPKEY equals this
                    ' row's PKEY, which avoids a scan over the whole child table.
                    Dim rows = tblENTFSTGSL2.IndexContainer.GetIndex(tblENTFSTGSL2.REFPKEYColumn).Rows(Me.PKEY)
                    ' Only the first linked row is used; if several rows share this REFPKEY, the
                    ' others are never read or written through this property.
                    If rows.Count <> 0 Then
                        Return CType(rows(0),ENTFSTGSL2Table.ENTFSTGSL2Row)
                    Else
                        ' No linked row exists yet, so one is created with a new 32-character
                        ' hexadecimal GUID key (format "N" has no hyphens) and is attached to this
                        ' row.
                        Dim newRow = CType(tblENTFSTGSL2.NewRow,ENTFSTGSL2Table.ENTFSTGSL2Row)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        ' Setting REFPKEY before AddRow lets the next call find this same row
                        ' through the REFPKEY index instead of creating a second one.
                        newRow.REFPKEY = Me.PKEY
                        tblENTFSTGSL2.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            
            ''' <summary>
            ''' The stored code of the lookup lives in the child's VALUEDB; reading it on a row with
            ''' no child first creates an empty child, so the first read returns that new row's
            ''' VALUEDB.
            ''' </summary>
            Public Property ENTFSTGSL2 As String
                Get
                    Return Me.ENTFSTGSL2_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.ENTFSTGSL2_Row
                        ' Writes happen only when the library comparison reports the old and new
                        ' strings as different. Reassigning the current code therefore leaves
                        ' VALUE untouched, and any description already held there is not replaced
                        ' by the raw code.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            ' On a real change VALUE is set to the same string as VALUEDB, so
                            ' ENTFSTGSL2_DESC returns the code itself unless VALUE is written
                            ' again afterwards.
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the child's VALUE column, which the setter above keeps equal to the code
            ''' after each change.
            ''' </summary>
            Public ReadOnly Property ENTFSTGSL2_DESC() As String
                Get
                    Return Me.ENTFSTGSL2_Row.VALUE
                End Get
            End Property

            #End Region
            
            #Region "Related Rows ERSTALGO"
            
            ''' <summary>
            ''' Same find-or-create pattern as ENTFSTGSL2_Row, applied to the ERSTALGO child table
            ''' and keyed by this row's PKEY.
            ''' </summary>
            Public ReadOnly Property ERSTALGO_Row() As ERSTALGOTable.ERSTALGORow
                Get
                    Dim tblERSTALGO = CType(Me.GetSafeChildTableProperties("ERSTALGO"), ERSTALGOTable)
                    Dim rows = tblERSTALGO.IndexContainer.GetIndex(tblERSTALGO.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        Return CType(rows(0),ERSTALGOTable.ERSTALGORow)
                    Else
                        Dim newRow = CType(tblERSTALGO.NewRow,ERSTALGOTable.ERSTALGORow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        tblERSTALGO.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            
            ''' <summary>
            ''' Reads or writes the ERSTALGO child's VALUEDB; both directions go through
            ''' ERSTALGO_Row, so either one may add the child row.
            ''' </summary>
            Public Property ERSTALGO As String
                Get
                    Return Me.ERSTALGO_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.ERSTALGO_Row
                        ' Writes are skipped when the value is unchanged, which keeps any existing
                        ' VALUE description intact.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property ERSTALGO_DESC() As String
                Get
                    Return Me.ERSTALGO_Row.VALUE
                End Get
            End Property

            #End Region
            
            #Region "Related Rows ERSTLZY"
            
            ''' <summary>
            ''' Find-or-create accessor for the ERSTLZY child row; when several rows are linked,
            ''' only the first one found through the REFPKEY index is used.
            ''' </summary>
            Public ReadOnly Property ERSTLZY_Row() As ERSTLZYTable.ERSTLZYRow
                Get
                    Dim tblERSTLZY = CType(Me.GetSafeChildTableProperties("ERSTLZY"), ERSTLZYTable)
                    Dim rows = tblERSTLZY.IndexContainer.GetIndex(tblERSTLZY.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        Return CType(rows(0),ERSTLZYTable.ERSTLZYRow)
                    Else
                        Dim newRow = CType(tblERSTLZY.NewRow,ERSTLZYTable.ERSTLZYRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        tblERSTLZY.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            
            ''' <summary>
            ''' ERSTLZY code stored in VALUEDB of the linked child row; a write that differs also
            ''' copies the string into VALUE.
            ''' </summary>
            Public Property ERSTLZY As String
                Get
                    Return Me.ERSTLZY_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.ERSTLZY_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property ERSTLZY_DESC() As String
                Get
                    Return Me.ERSTLZY_Row.VALUE
                End Get
            End Property

            #End Region
            
            #Region "Related Rows GLTLANDSL"
            
            ''' <summary>
            ''' Find-or-create accessor for the GLTLANDSL child row, built the same way as the other
            ''' single-valued lookups.
            ''' </summary>
            Public ReadOnly Property GLTLANDSL_Row() As GLTLANDSLTable.GLTLANDSLRow
                Get
                    Dim tblGLTLANDSL = CType(Me.GetSafeChildTableProperties("GLTLANDSL"), GLTLANDSLTable)
                    Dim rows = tblGLTLANDSL.IndexContainer.GetIndex(tblGLTLANDSL.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        Return CType(rows(0),GLTLANDSLTable.GLTLANDSLRow)
                    Else
                        Dim newRow = CType(tblGLTLANDSL.NewRow,GLTLANDSLTable.GLTLANDSLRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        tblGLTLANDSL.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            
            ''' <summary>
            ''' Unlike the other lookup setters in this class, a changed GLTLANDSL code also resets
            ''' the row's VALUE1 and VALUE2.
            ''' </summary>
            Public Property GLTLANDSL As String
                Get
                    Return Me.GLTLANDSL_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.GLTLANDSL_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            ' VALUE1 and VALUE2 are cleared only when the code actually changes,
                            ' so values stored for a previous code do not stay attached to a new
                            ' one; assigning the same code keeps them.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing                                                        
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property GLTLANDSL_DESC() As String
                Get
                    Return Me.GLTLANDSL_Row.VALUE
                End Get
            End Property

            #End Region
            
            #Region "Related Rows STATUSAKT"
            
            ''' <summary>
            ''' Find-or-create accessor for the STATUSAKT child row, linked through REFPKEY = PKEY.
            ''' </summary>
            Public ReadOnly Property STATUSAKT_Row() As STATUSAKTTable.STATUSAKTRow
                Get
                    Dim tblSTATUSAKT = CType(Me.GetSafeChildTableProperties("STATUSAKT"), STATUSAKTTable)
                    Dim rows = tblSTATUSAKT.IndexContainer.GetIndex(tblSTATUSAKT.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        Return CType(rows(0),STATUSAKTTable.STATUSAKTRow)
                    Else
                        Dim newRow = CType(tblSTATUSAKT.NewRow,STATUSAKTTable.STATUSAKTRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        tblSTATUSAKT.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            
            ''' <summary>
            ''' STATUSAKT code, read from and written to the linked child's VALUEDB, with VALUE
            ''' copied only on a real change.
            ''' </summary>
            Public Property STATUSAKT As String
                Get
                    Return Me.STATUSAKT_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.STATUSAKT_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property STATUSAKT_DESC() As String
                Get
                    Return Me.STATUSAKT_Row.VALUE
                End Get
            End Property

            #End Region
            
            #Region "Related Rows STATUSSACH"
            
            ''' <summary>
            ''' Find-or-create accessor for the STATUSSACH child row; the first read on a fresh TALA
            ''' row adds the child.
            ''' </summary>
            Public ReadOnly Property STATUSSACH_Row() As STATUSSACHTable.STATUSSACHRow
                Get
                    Dim tblSTATUSSACH = CType(Me.GetSafeChildTableProperties("STATUSSACH"), STATUSSACHTable)
                    Dim rows = tblSTATUSSACH.IndexContainer.GetIndex(tblSTATUSSACH.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        Return CType(rows(0),STATUSSACHTable.STATUSSACHRow)
                    Else
                        Dim newRow = CType(tblSTATUSSACH.NewRow,STATUSSACHTable.STATUSSACHRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        tblSTATUSSACH.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            
            ''' <summary>
            ''' STATUSSACH code; an unchanged assignment writes nothing, so VALUE keeps its current
            ''' text.
            ''' </summary>
            Public Property STATUSSACH As String
                Get
                    Return Me.STATUSSACH_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.STATUSSACH_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property STATUSSACH_DESC() As String
                Get
                    Return Me.STATUSSACH_Row.VALUE
                End Get
            End Property

            #End Region
            
            #Region "Related Rows TAXZHLÜBER"
            
            ''' <summary>
            ''' Positional accessor for the multi-valued TAXZHLÜBER list. rowIndex counts linked
            ''' rows in index order. When ensureRow is False, a missing position returns Nothing and
            ''' nothing is added. When ensureRow is True, rows are appended until the position
            ''' exists.
            ''' </summary>
            Public ReadOnly Property TAXZHLÜBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As TAXZHLÜBERView.TAXZHLÜBERTable.TAXZHLÜBERRow
                Get
                    Dim tblTAXZHLÜBER = CType(Me.GetSafeChildTableProperties("TAXZHLÜBER"), TAXZHLÜBERView.TAXZHLÜBERTable)
                    Dim rows = tblTAXZHLÜBER.IndexContainer.GetIndex(tblTAXZHLÜBER.REFPKEYColumn).Rows(Me.PKEY)
                    ' The requested position exists when more than rowIndex linked rows are
                    ' present; for example, with 3 rows, rowIndex 0 to 2 return existing rows.
                    If rows.Count > rowIndex Then
                        Return CType(rows(rowIndex),TAXZHLÜBERView.TAXZHLÜBERTable.TAXZHLÜBERRow)
                    Else
                        If ensureRow Then
                            Dim newRow As TAXZHLÜBERView.TAXZHLÜBERTable.TAXZHLÜBERRow = Nothing
                            ' Appends rows one at a time, giving each an IDX equal to the current
                            ' count, until rows.Count exceeds rowIndex. The loop depends on the
                            ' collection from the REFPKEY index reflecting each AddRow, since that
                            ' is the only way rows.Count grows.
                            Do
                                newRow = CType(tblTAXZHLÜBER.NewRow,TAXZHLÜBERView.TAXZHLÜBERTable.TAXZHLÜBERRow)
                                newRow.PKEY = Guid.NewGuid.ToString("N")
                                newRow.REFPKEY = Me.PKEY
                                ' Worked case: with 1 existing row and rowIndex 3, the loop adds
                                ' rows with IDX 1, 2 and 3, then stops when the count reaches 4.
                                newRow.IDX = CType(rows.Count,Integer)
                                tblTAXZHLÜBER.AddRow(newRow)
                            Loop While (rows.Count <= rowIndex)
                            ' Returns the last row appended, which in the traced case is the one
                            ' with IDX equal to rowIndex.
                            Return newRow
                        End If                     
                        ' Reached only when the position is missing and ensureRow is False;
                        ' callers such as the TAXZHLÜEl getter rely on this Nothing.
                        Return Nothing
                    End If
                End Get
            End Property
            
            ''' <summary>
            ''' All TAXZHLÜBER rows linked to this row, taken straight from the REFPKEY index and
            ''' typed as TAXZHLÜBER rows; unlike the positional accessor, this never creates a row.
            ''' </summary>
            Public ReadOnly Property TAXZHLÜBER_Rows() As IEnumerable(Of TAXZHLÜBERView.TAXZHLÜBERTable.TAXZHLÜBERRow)
                Get
                    Dim tblTAXZHLÜBER = CType(Me.GetSafeChildTableProperties("TAXZHLÜBER"), TAXZHLÜBERView.TAXZHLÜBERTable)
                    Return tblTAXZHLÜBER.IndexContainer.GetIndex(tblTAXZHLÜBER.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of TAXZHLÜBERView.TAXZHLÜBERTable.TAXZHLÜBERRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Indexed view over the VALUEDB of each TAXZHLÜBER row: reading never adds rows, while
            ''' writing fills the list up to the given index.
            ''' </summary>
            Public Property TAXZHLÜEl(ByVal index As Integer) As String
                Get
                    ' ensureRow is left at its default False, so reading a missing position
                    ' returns Nothing instead of growing the list.
                    Dim row = me.TAXZHLÜBER_Row(index)
                    If Not row Is Nothing Then
                        Return row.VALUEDB
                    End If        
                    Return Nothing
                End Get
                Set(ByVal value As String)            
                    ' Any missing positions are created first, and VALUEDB is then written
                    ' unconditionally. Unlike the single-valued setters, there is no comparison
                    ' and VALUE is not updated.
                    Me.TAXZHLÜBER_Row(index,true).VALUEDB = value            
                End Set
            End Property

            #End Region
            
            #Region "Related Rows USERDATAENIDBER"
            
            ''' <summary>
            ''' Find-or-create accessor for the USERDATAENIDBER child row, which backs
            ''' LastModifiedBy.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim tblUSERDATAENIDBER = CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                    Dim rows = tblUSERDATAENIDBER.IndexContainer.GetIndex(tblUSERDATAENIDBER.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        Return CType(rows(0),USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        Dim newRow = CType(tblUSERDATAENIDBER.NewRow,USERDATAENIDBERTable.USERDATAENIDBERRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        tblUSERDATAENIDBER.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            
            ''' <summary>
            ''' LastModifiedBy is stored in the USERDATAENIDBER child's VALUEDB; the property name
            ''' differs from the table name, but the storage follows the same pattern as the other
            ''' lookups.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    Return Me.USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.USERDATAENIDBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property LastModifiedBy_DESC() As String
                Get
                    Return Me.USERDATAENIDBER_Row.VALUE
                End Get
            End Property

            #End Region
            
            #Region "Related Rows USERDATZUIDBER"
            
            ''' <summary>
            ''' Find-or-create accessor for the USERDATZUIDBER child row, which backs Author.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim tblUSERDATZUIDBER = CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                    Dim rows = tblUSERDATZUIDBER.IndexContainer.GetIndex(tblUSERDATZUIDBER.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count <> 0 Then
                        Return CType(rows(0),USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        Dim newRow = CType(tblUSERDATZUIDBER.NewRow,USERDATZUIDBERTable.USERDATZUIDBERRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        tblUSERDATZUIDBER.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            
            ''' <summary>
            ''' Author is stored in the USERDATZUIDBER child's VALUEDB; a write that differs updates
            ''' both VALUEDB and VALUE.
            ''' </summary>
            Public Property Author As String
                Get
                    Return Me.USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.USERDATZUIDBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String](.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property Author_DESC() As String
                Get
                    Return Me.USERDATZUIDBER_Row.VALUE
                End Get
            End Property

            #End Region
            
        End Class
        
    End Class

    ''' <summary>
    ''' Child table named "ALLGDATID". It has a string primary key, a REFPKEY link to a parent row,
    ''' an integer IDX position and several string value columns. Its rows are created through
    ''' NewRow, which also fills in the primary key.
    ''' </summary>
    Public Class ALLGDATIDTable
        Inherits ObroFen.Data.Specialized.ModelTable
        
        ''' <summary>
        ''' Marked as the primary key in the constructors; InitRow fills it for every new row.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        
        ''' <summary>
        ''' Holds the PKEY of the owning parent row; parent-side lookups in this class locate
        ''' children by this column's index.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        
        ''' <summary>
        ''' Position of a row among the rows sharing one REFPKEY; defaults to 0.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        
        ''' <summary>
        ''' Stored code column; the parent-side setters compare against this column before writing.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        
        ''' <summary>
        ''' Constructor without a parent table, used by Clone to create an empty instance of the
        ''' same shape.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ALLGDATID")
            ' New ModelColumnFilter(-1) {} is an empty array, so no filters are attached to the
            ' column; string columns default to Nothing.
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter(-1) {})
            Me.PKEYColumn.IsPKey = true
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter(-1) {})
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter(-1) {})
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter(-1) {})
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter(-1) {})
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter(-1) {})
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter(-1) {})
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter(-1) {})
            ' The columns are registered only after every ReadOnly column field has been assigned,
            ' and InitClass runs after registration.
            AddColumns()
            InitClass()
        End Sub
        
        ''' <summary>
        ''' Constructor for a table owned by a TALA table; apart from passing the parent to the
        ''' base, it builds exactly the same columns as the parameterless one.
        ''' </summary>
        Public Sub New(ByVal parentTable As TALAView.TALATable)
            MyBase.New("ALLGDATID", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter(-1) {})
            Me.PKEYColumn.IsPKey = true
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter(-1) {})
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter(-1) {})
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter(-1) {})
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter(-1) {})
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter(-1) {})
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter(-1) {})
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter(-1) {})
            AddColumns()
            InitClass()
        End Sub
        
        ''' <summary>
        ''' Hands a fresh parentless ALLGDATIDTable to the base InitClone, so the clone has this
        ''' column layout.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New ALLGDATIDTable)
        End Function
        
        ''' <summary>
        ''' Adds the column objects to Columns in a fixed order, so the collection order is PKEY,
        ''' REFPKEY, IDX, then the value columns.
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
        ''' Copies the row's RowIdentifier into whichever column the base reports as primary key, so
        ''' every row from NewRow starts with a key.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        
        ''' <summary>
        ''' Every new row is built against this table and passes through InitRow before it is
        ''' returned.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
             Return InitRow(New ALLGDATIDRow(Me))
        End Function
        
        ''' <summary>
        ''' Reports ALLGDATIDRow as the row class the table produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ALLGDATIDRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Identifies this table to the base class as a new-entry table kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.NewEntryTable
            End Get
        End Property
        
        ''' <summary>
        ''' Typed row for ALLGDATIDTable; each property reaches the owning table's column object and
        ''' reads or writes through the base typed Get and Set.
        ''' </summary>
        Public Class ALLGDATIDRow
            Inherits ObroFen.Data.ModelRow
            
            
            Public Sub New(ByVal table As ALLGDATIDTable)
                MyBase.New(table)            
            End Sub
            
            Public Property PKEY() As String
                Get
                    ' _container is cast to ALLGDATIDTable to reach the column objects, so these
                    ' accessors only work on rows whose container is an ALLGDATIDTable.
                    Return Me.Get(Of String)(CType(Me._container,ALLGDATIDTable).PKEYColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,ALLGDATIDTable).PKEYColumn, value)
                End Set
            End Property
            
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,ALLGDATIDTable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,ALLGDATIDTable).REFPKEYColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' Integer position of the row among its siblings, stored in IDXColumn.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container,ALLGDATIDTable).IDXColumn)
                End Get
                Set
                    Me.Set(Of Integer)(CType(Me._container,ALLGDATIDTable).IDXColumn, value)
                End Set
            End Property
            
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,ALLGDATIDTable).VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,ALLGDATIDTable).VALUEColumn, value)
                End Set
            End Property
            
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,ALLGDATIDTable).VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,ALLGDATIDTable).VALUEFICColumn, value)
                End Set
            End Property
            
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,ALLGDATIDTable).VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,ALLGDATIDTable).VALUEQMODEColumn, value)
                End Set
            End Property
            
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,ALLGDATIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,ALLGDATIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' Stored code column that parent-side lookup setters compare and write.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container,ALLGDATIDTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(Me._container,ALLGDATIDTable).VALUEDBColumn, value)
                End Set
            End Property
            
        End Class
        
    End Class

    Partial Public Class AUFGBLM02Table
        Inherits ObroFen.Data.Specialized.ModelTable
        
        ''' <summary>
        ''' AUFGBLM02Table declares the same column set as ALLGDATIDTable, with a string PKEY,
        ''' REFPKEY link, integer IDX and string value columns.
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
        ''' Parentless constructor for table "AUFGBLM02", used by Clone; all columns are created
        ''' before AddColumns and InitClass run.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AUFGBLM02")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter(-1) {})
            Me.PKEYColumn.IsPKey = true
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter(-1) {})
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter(-1) {})
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter(-1) {})
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter(-1) {})
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter(-1) {})
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter(-1) {})
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter(-1) {})
            AddColumns()
            InitClass()
        End Sub
        
        ''' <summary>
        ''' Constructor for an AUFGBLM02 table owned by a TALA table; it builds the same columns in
        ''' the same order as the parameterless one.
        ''' </summary>
        Public Sub New(ByVal parentTable As TALAView.TALATable)
            MyBase.New("AUFGBLM02", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter(-1) {})
            Me.PKEYColumn.IsPKey = true
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter(-1) {})
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter(-1) {})
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter(-1) {})
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter(-1) {})
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter(-1) {})
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter(-1) {})
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter(-1) {})
            AddColumns()
            InitClass()
        End Sub
        
        ''' <summary>
        ''' Passes a new parentless AUFGBLM02Table to the base InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New AUFGBLM02Table)
        End Function
        
    End Class

End Class
End Namespace
