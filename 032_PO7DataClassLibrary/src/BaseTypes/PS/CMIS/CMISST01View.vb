' Builds a flattened view that shows selected columns of a CMISST01 table beside columns of its
' LFLDKEY child table, and defines that CMISST01 table with its typed rows.
' CMISST01View.CreateColumns wraps table columns as view columns, and NewRow wraps each table row
' in a CMISST01RowView. CMISST01Table.CreateView picks a view constructor from the runtime type of
' the parent row. The table built under a CMIS parent creates its CMISST01ST01 and LFLDKEY child
' tables and links its own PKEY to each child's REFPKEY. Row accessors find children through an
' index on REFPKEY and add child rows when a requested one does not exist yet, so reading some row
' properties can change the child tables.
#Region "Imports"

Option Strict On
Option Explicit On
Option Infer Off

Imports ObroFen
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

#End Region

Namespace BaseTypes.PS.CMIS


Partial Public Class CMISST01View
    Inherits ObroFen.Data.Specialized.ModelView


#Region "Constructors"

    ''' <summary>
    ''' Builds the view directly on a table with no parent row, which is what CreateView uses when
    ''' it gets no parent. Every constructor passes the same view name "CMIS_CMISST01" to the base.
    ''' </summary>
    Sub New(ByVal mt As CMISST01Table)
        MyBase.New("CMIS_CMISST01", mt)
    End Sub

    ''' <summary>
    ''' Builds a view nested under a parent row reached through relation. The four parent-row
    ''' constructors differ only in the parent type they accept, so CreateView can forward each
    ''' parent type it recognizes to a matching overload.
    ''' </summary>
    Sub New(ByVal parentRow As CMISView.CMISRowView, _
ByVal relation As ModelRelation)
        MyBase.New("CMIS_CMISST01", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As CMISView.CMISTable.CMISRow, _
ByVal relation As ModelRelation)
        MyBase.New("CMIS_CMISST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A CMISST01 row or row view can also be the parent, so a CMISST01 view can be nested under
    ''' another CMISST01 row.
    ''' </summary>
    Sub New(ByVal parentRow As CMISST01RowView, _
ByVal relation As ModelRelation)
        MyBase.New("CMIS_CMISST01", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As CMISST01Table.CMISST01Row, _
ByVal relation As ModelRelation)
        MyBase.New("CMIS_CMISST01", parentRow, relation)
    End Sub

#End Region

    ''' <summary>
    ''' View column fields, assigned in CreateColumns and exposed through the read-only properties
    ''' below. The first eleven wrap CMISST01 table columns and the rest wrap LFLDKEY columns. The
    ''' table's PKEY, USERDATZUIDBER, USERDATAENIDBER, REFPKEY, REFPKEYMAIN and IDX columns get no
    ''' view column here.
    ''' </summary>
    Protected _CMISST01_CMISPROPERTYNAMEColumn As ModelColumn(Of String, String)
    Protected _CMISST01_LFLDPARAMSColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The Int32 fields use ModelColumn(Of Int32, Int32) to match the Int32 table columns they
    ''' wrap, just as the String fields use ModelColumn(Of String, String) for String table columns.
    ''' </summary>
    Protected _CMISST01_POPULATEASColumn As ModelColumn(Of Int32, Int32)
    Protected _CMISST01_CARDINALITYColumn As ModelColumn(Of Int32, Int32)
    Protected _CMISST01_INTERNALVALUETYPEColumn As ModelColumn(Of Int32, Int32)
    Protected _CMISST01_EXTERNALVALUETYPEColumn As ModelColumn(Of Int32, Int32)
    Protected _CMISST01_CONVERTERIDENTIFIERColumn As ModelColumn(Of String, String)
    Protected _CMISST01_SUBTABLEINDICESColumn As ModelColumn(Of String, String)
    Protected _CMISST01_SEPARATORColumn As ModelColumn(Of String, String)
    Protected _CMISST01_UPDATABILITYColumn As ModelColumn(Of Int32, Int32)
    Protected _CMISST01_DESCRIPTIONColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' From here on the fields wrap LFLDKEY columns rather than CMISST01 ones: the plain VALUE, the
    ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB variants, and the numbered VALUE1 to
    ''' VALUE8.
    ''' </summary>
    Protected _LFLDKEY_VALUEColumn As ModelColumn(Of String, String)
    Protected _LFLDKEY_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _LFLDKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _LFLDKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _LFLDKEY_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _LFLDKEY_VALUE1Column As ModelColumn(Of String, String)
    Protected _LFLDKEY_VALUE2Column As ModelColumn(Of String, String)
    Protected _LFLDKEY_VALUE3Column As ModelColumn(Of String, String)
    Protected _LFLDKEY_VALUE4Column As ModelColumn(Of String, String)
    Protected _LFLDKEY_VALUE5Column As ModelColumn(Of String, String)
    Protected _LFLDKEY_VALUE6Column As ModelColumn(Of String, String)
    Protected _LFLDKEY_VALUE7Column As ModelColumn(Of String, String)
    Protected _LFLDKEY_VALUE8Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' Fills the view's Columns with one ModelColumn per exposed table column, 24 in all, added in
    ''' field order. Each view column is named "&lt;table&gt;_&lt;column&gt;" so that names from the
    ''' two source tables cannot clash, as with "CMISST01_DESCRIPTION" wrapping DESCRIPTIONColumn
    ''' and "LFLDKEY_VALUE" wrapping VALUEColumn. _tables must hold entries named "CMISST01" and
    ''' "LFLDKEY" when this runs.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Under Option Strict this CType throws InvalidCastException for an entry of another type.
        ' An entry that comes back as Nothing fails with NullReferenceException at the first
        ' column access below.
        Dim _CMISST01Table As CMISST01Table = CType(Me._tables.Value("CMISST01"), CMISST01Table)
        ' LFLDKEYTable is the type nested in this view, the same one the row accessors name as
        ' CMISST01View.LFLDKEYTable.
        Dim _LFLDKEYTable As LFLDKEYTable = CType(Me._tables.Value("LFLDKEY"), LFLDKEYTable)
        Me._CMISST01_CMISPROPERTYNAMEColumn = New ModelColumn(Of String, String)("CMISST01_CMISPROPERTYNAME", _CMISST01Table.CMISPROPERTYNAMEColumn)
        Me.Columns.Add(Me._CMISST01_CMISPROPERTYNAMEColumn)
        Me._CMISST01_LFLDPARAMSColumn = New ModelColumn(Of String, String)("CMISST01_LFLDPARAMS", _CMISST01Table.LFLDPARAMSColumn)
        Me.Columns.Add(Me._CMISST01_LFLDPARAMSColumn)
        Me._CMISST01_POPULATEASColumn = New ModelColumn(Of Int32, Int32)("CMISST01_POPULATEAS", _CMISST01Table.POPULATEASColumn)
        Me.Columns.Add(Me._CMISST01_POPULATEASColumn)
        Me._CMISST01_CARDINALITYColumn = New ModelColumn(Of Int32, Int32)("CMISST01_CARDINALITY", _CMISST01Table.CARDINALITYColumn)
        Me.Columns.Add(Me._CMISST01_CARDINALITYColumn)
        Me._CMISST01_INTERNALVALUETYPEColumn = New ModelColumn(Of Int32, Int32)("CMISST01_INTERNALVALUETYPE", _CMISST01Table.INTERNALVALUETYPEColumn)
        Me.Columns.Add(Me._CMISST01_INTERNALVALUETYPEColumn)
        Me._CMISST01_EXTERNALVALUETYPEColumn = New ModelColumn(Of Int32, Int32)("CMISST01_EXTERNALVALUETYPE", _CMISST01Table.EXTERNALVALUETYPEColumn)
        Me.Columns.Add(Me._CMISST01_EXTERNALVALUETYPEColumn)
        Me._CMISST01_CONVERTERIDENTIFIERColumn = New ModelColumn(Of String, String)("CMISST01_CONVERTERIDENTIFIER", _CMISST01Table.CONVERTERIDENTIFIERColumn)
        Me.Columns.Add(Me._CMISST01_CONVERTERIDENTIFIERColumn)
        Me._CMISST01_SUBTABLEINDICESColumn = New ModelColumn(Of String, String)("CMISST01_SUBTABLEINDICES", _CMISST01Table.SUBTABLEINDICESColumn)
        Me.Columns.Add(Me._CMISST01_SUBTABLEINDICESColumn)
        Me._CMISST01_SEPARATORColumn = New ModelColumn(Of String, String)("CMISST01_SEPARATOR", _CMISST01Table.SEPARATORColumn)
        Me.Columns.Add(Me._CMISST01_SEPARATORColumn)
        Me._CMISST01_UPDATABILITYColumn = New ModelColumn(Of Int32, Int32)("CMISST01_UPDATABILITY", _CMISST01Table.UPDATABILITYColumn)
        Me.Columns.Add(Me._CMISST01_UPDATABILITYColumn)
        Me._CMISST01_DESCRIPTIONColumn = New ModelColumn(Of String, String)("CMISST01_DESCRIPTION", _CMISST01Table.DESCRIPTIONColumn)
        Me.Columns.Add(Me._CMISST01_DESCRIPTIONColumn)
        ' The thirteen LFLDKEY columns follow. VALUEDB and VALUE are the two that the row's
        ' LFLDKEY setter writes, and VALUE1 to VALUE8 are the ones it clears.
        Me._LFLDKEY_VALUEColumn = New ModelColumn(Of String, String)("LFLDKEY_VALUE", _LFLDKEYTable.VALUEColumn)
        Me.Columns.Add(Me._LFLDKEY_VALUEColumn)
        Me._LFLDKEY_VALUEFICColumn = New ModelColumn(Of String, String)("LFLDKEY_VALUEFIC", _LFLDKEYTable.VALUEFICColumn)
        Me.Columns.Add(Me._LFLDKEY_VALUEFICColumn)
        Me._LFLDKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("LFLDKEY_VALUEQMODE", _LFLDKEYTable.VALUEQMODEColumn)
        Me.Columns.Add(Me._LFLDKEY_VALUEQMODEColumn)
        Me._LFLDKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LFLDKEY_VALUEINFOCONDPARAM", _LFLDKEYTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._LFLDKEY_VALUEINFOCONDPARAMColumn)
        Me._LFLDKEY_VALUEDBColumn = New ModelColumn(Of String, String)("LFLDKEY_VALUEDB", _LFLDKEYTable.VALUEDBColumn)
        Me.Columns.Add(Me._LFLDKEY_VALUEDBColumn)
        Me._LFLDKEY_VALUE1Column = New ModelColumn(Of String, String)("LFLDKEY_VALUE1", _LFLDKEYTable.VALUE1Column)
        Me.Columns.Add(Me._LFLDKEY_VALUE1Column)
        Me._LFLDKEY_VALUE2Column = New ModelColumn(Of String, String)("LFLDKEY_VALUE2", _LFLDKEYTable.VALUE2Column)
        Me.Columns.Add(Me._LFLDKEY_VALUE2Column)
        Me._LFLDKEY_VALUE3Column = New ModelColumn(Of String, String)("LFLDKEY_VALUE3", _LFLDKEYTable.VALUE3Column)
        Me.Columns.Add(Me._LFLDKEY_VALUE3Column)
        Me._LFLDKEY_VALUE4Column = New ModelColumn(Of String, String)("LFLDKEY_VALUE4", _LFLDKEYTable.VALUE4Column)
        Me.Columns.Add(Me._LFLDKEY_VALUE4Column)
        Me._LFLDKEY_VALUE5Column = New ModelColumn(Of String, String)("LFLDKEY_VALUE5", _LFLDKEYTable.VALUE5Column)
        Me.Columns.Add(Me._LFLDKEY_VALUE5Column)
        Me._LFLDKEY_VALUE6Column = New ModelColumn(Of String, String)("LFLDKEY_VALUE6", _LFLDKEYTable.VALUE6Column)
        Me.Columns.Add(Me._LFLDKEY_VALUE6Column)
        Me._LFLDKEY_VALUE7Column = New ModelColumn(Of String, String)("LFLDKEY_VALUE7", _LFLDKEYTable.VALUE7Column)
        Me.Columns.Add(Me._LFLDKEY_VALUE7Column)
        Me._LFLDKEY_VALUE8Column = New ModelColumn(Of String, String)("LFLDKEY_VALUE8", _LFLDKEYTable.VALUE8Column)
        Me.Columns.Add(Me._LFLDKEY_VALUE8Column)
    End Sub

    ''' <summary>
    ''' Each property returns its field as CreateColumns set it, with no lazy creation, so it
    ''' returns whatever the field holds if read before that method runs.
    ''' </summary>
    Public ReadOnly Property CMISST01_CMISPROPERTYNAMEColumn() As ModelColumn(Of String, String)
        Get
            Return _CMISST01_CMISPROPERTYNAMEColumn
        End Get
    End Property
    Public ReadOnly Property CMISST01_LFLDPARAMSColumn() As ModelColumn(Of String, String)
        Get
            Return _CMISST01_LFLDPARAMSColumn
        End Get
    End Property
    Public ReadOnly Property CMISST01_POPULATEASColumn() As ModelColumn(Of Int32, Int32)
        Get
            Return _CMISST01_POPULATEASColumn
        End Get
    End Property
    Public ReadOnly Property CMISST01_CARDINALITYColumn() As ModelColumn(Of Int32, Int32)
        Get
            Return _CMISST01_CARDINALITYColumn
        End Get
    End Property
    Public ReadOnly Property CMISST01_INTERNALVALUETYPEColumn() As ModelColumn(Of Int32, Int32)
        Get
            Return _CMISST01_INTERNALVALUETYPEColumn
        End Get
    End Property
    Public ReadOnly Property CMISST01_EXTERNALVALUETYPEColumn() As ModelColumn(Of Int32, Int32)
        Get
            Return _CMISST01_EXTERNALVALUETYPEColumn
        End Get
    End Property
    Public ReadOnly Property CMISST01_CONVERTERIDENTIFIERColumn() As ModelColumn(Of String, String)
        Get
            Return _CMISST01_CONVERTERIDENTIFIERColumn
        End Get
    End Property
    Public ReadOnly Property CMISST01_SUBTABLEINDICESColumn() As ModelColumn(Of String, String)
        Get
            Return _CMISST01_SUBTABLEINDICESColumn
        End Get
    End Property
    Public ReadOnly Property CMISST01_SEPARATORColumn() As ModelColumn(Of String, String)
        Get
            Return _CMISST01_SEPARATORColumn
        End Get
    End Property
    Public ReadOnly Property CMISST01_UPDATABILITYColumn() As ModelColumn(Of Int32, Int32)
        Get
            Return _CMISST01_UPDATABILITYColumn
        End Get
    End Property
    Public ReadOnly Property CMISST01_DESCRIPTIONColumn() As ModelColumn(Of String, String)
        Get
            Return _CMISST01_DESCRIPTIONColumn
        End Get
    End Property
    ''' <summary>
    ''' The LFLDKEY properties work the same way and expose the LFLDKEY columns under names prefixed
    ''' with LFLDKEY_.
    ''' </summary>
    Public ReadOnly Property LFLDKEY_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _LFLDKEY_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property LFLDKEY_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _LFLDKEY_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property LFLDKEY_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _LFLDKEY_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property LFLDKEY_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _LFLDKEY_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property LFLDKEY_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _LFLDKEY_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property LFLDKEY_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _LFLDKEY_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property LFLDKEY_VALUE2Column() As ModelColumn(Of String, String)
        Get
            Return _LFLDKEY_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property LFLDKEY_VALUE3Column() As ModelColumn(Of String, String)
        Get
            Return _LFLDKEY_VALUE3Column
        End Get
    End Property
    Public ReadOnly Property LFLDKEY_VALUE4Column() As ModelColumn(Of String, String)
        Get
            Return _LFLDKEY_VALUE4Column
        End Get
    End Property
    Public ReadOnly Property LFLDKEY_VALUE5Column() As ModelColumn(Of String, String)
        Get
            Return _LFLDKEY_VALUE5Column
        End Get
    End Property
    Public ReadOnly Property LFLDKEY_VALUE6Column() As ModelColumn(Of String, String)
        Get
            Return _LFLDKEY_VALUE6Column
        End Get
    End Property
    Public ReadOnly Property LFLDKEY_VALUE7Column() As ModelColumn(Of String, String)
        Get
            Return _LFLDKEY_VALUE7Column
        End Get
    End Property
    Public ReadOnly Property LFLDKEY_VALUE8Column() As ModelColumn(Of String, String)
        Get
            Return _LFLDKEY_VALUE8Column
        End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in the view's row type. The CType requires the inner row to be a
    ''' CMISST01Table.CMISST01Row, the type CMISST01Table.NewRow produces; any other row type raises
    ''' InvalidCastException here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New CMISST01RowView(Me, CType(innerRow, CMISST01Table.CMISST01Row))
    End Function

    ''' <summary>
    ''' Reports the wrapper type that NewRow produces, so callers can match the type of the rows
    ''' this view yields.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(CMISST01RowView)
        End Get
    End Property


#Region "Inheritance"

    Partial Public Class CMISST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Column objects for the table, assigned once in each constructor and fixed after that
        ''' because they are ReadOnly fields. Rows read and write through these objects, and PKEY is
        ''' flagged as the primary key. The row accessors below set the REFPKEY of child rows to
        ''' this row's PKEY, and the child relations join on that column.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Int32)
        Public ReadOnly CMISPROPERTYNAMEColumn As ModelColumn(Of String)
        Public ReadOnly LFLDPARAMSColumn As ModelColumn(Of String)
        Public ReadOnly POPULATEASColumn As ModelColumn(Of Int32)
        Public ReadOnly CARDINALITYColumn As ModelColumn(Of Int32)
        Public ReadOnly INTERNALVALUETYPEColumn As ModelColumn(Of Int32)
        Public ReadOnly EXTERNALVALUETYPEColumn As ModelColumn(Of Int32)
        Public ReadOnly CONVERTERIDENTIFIERColumn As ModelColumn(Of String)
        Public ReadOnly SUBTABLEINDICESColumn As ModelColumn(Of String)
        Public ReadOnly SEPARATORColumn As ModelColumn(Of String)
        Public ReadOnly UPDATABILITYColumn As ModelColumn(Of Int32)
        Public ReadOnly DESCRIPTIONColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor used by Clone. It creates and adds the same seventeen columns
        ''' as the public constructor. It takes no parent table and builds no child tables or
        ''' relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("CMISST01")
            ' With {.IsPKey = True} sets the flag on the new column before the assignment, so PKEY
            ' is already marked when AddColumns adds it.
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            Me.IDXColumn = New ModelColumn(Of Int32)("IDX")
            Me.CMISPROPERTYNAMEColumn = New ModelColumn(Of String)("CMISPROPERTYNAME")
            Me.LFLDPARAMSColumn = New ModelColumn(Of String)("LFLDPARAMS")
            Me.POPULATEASColumn = New ModelColumn(Of Int32)("POPULATEAS")
            Me.CARDINALITYColumn = New ModelColumn(Of Int32)("CARDINALITY")
            Me.INTERNALVALUETYPEColumn = New ModelColumn(Of Int32)("INTERNALVALUETYPE")
            Me.EXTERNALVALUETYPEColumn = New ModelColumn(Of Int32)("EXTERNALVALUETYPE")
            Me.CONVERTERIDENTIFIERColumn = New ModelColumn(Of String)("CONVERTERIDENTIFIER")
            Me.SUBTABLEINDICESColumn = New ModelColumn(Of String)("SUBTABLEINDICES")
            Me.SEPARATORColumn = New ModelColumn(Of String)("SEPARATOR")
            Me.UPDATABILITYColumn = New ModelColumn(Of Int32)("UPDATABILITY")
            Me.DESCRIPTIONColumn = New ModelColumn(Of String)("DESCRIPTION")
            ' AddColumns must run after every field is assigned because it adds the fields
            ' themselves; called any earlier, it would add Nothing for each column not yet
            ' assigned.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Constructor used when the table lives under a CMIS parent table. The steps run in order:
        ''' create the columns, add them, build the child tables with this table as parent, relate
        ''' PKEY to each child's REFPKEY, then call InitClass.
        ''' </summary>
        Public Sub New(ByVal parentTable As CMISView.CMISTable)
            MyBase.New("CMISST01", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            Me.IDXColumn = New ModelColumn(Of Int32)("IDX")
            Me.CMISPROPERTYNAMEColumn = New ModelColumn(Of String)("CMISPROPERTYNAME")
            Me.LFLDPARAMSColumn = New ModelColumn(Of String)("LFLDPARAMS")
            Me.POPULATEASColumn = New ModelColumn(Of Int32)("POPULATEAS")
            Me.CARDINALITYColumn = New ModelColumn(Of Int32)("CARDINALITY")
            Me.INTERNALVALUETYPEColumn = New ModelColumn(Of Int32)("INTERNALVALUETYPE")
            Me.EXTERNALVALUETYPEColumn = New ModelColumn(Of Int32)("EXTERNALVALUETYPE")
            Me.CONVERTERIDENTIFIERColumn = New ModelColumn(Of String)("CONVERTERIDENTIFIER")
            Me.SUBTABLEINDICESColumn = New ModelColumn(Of String)("SUBTABLEINDICES")
            Me.SEPARATORColumn = New ModelColumn(Of String)("SEPARATOR")
            Me.UPDATABILITYColumn = New ModelColumn(Of Int32)("UPDATABILITY")
            Me.DESCRIPTIONColumn = New ModelColumn(Of String)("DESCRIPTION")
            AddColumns()
            ' The child tables must exist before the relations below, since each relation looks a
            ' child column up by table name, "CMISST01ST01" or "LFLDKEY". CreateChildTables keeps
            ' no reference to them, so that lookup can reach them only through the parent passed
            ' to their constructors.
            CreateChildTables()
            ' Relates this table's PKEY to the REFPKEY of CMISST01ST01 under the name
            ' "CMISST01_CMISST01ST01". The row accessors use the same pairing when they search the
            ' child's REFPKEY index with Me.PKEY.
            MyBase.CreateRelation("CMISST01_CMISST01ST01", MyBase.Columns.Column("PKEY"), MyBase.Column("CMISST01ST01", "REFPKEY"), True)
            ' Same pairing for the LFLDKEY child table, under the name "CMISST01_LFLDKEY".
            MyBase.CreateRelation("CMISST01_LFLDKEY", MyBase.Columns.Column("PKEY"), MyBase.Column("LFLDKEY", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' New CMISST01Table with no argument calls the protected constructor. The instance handed
        ''' to InitClone therefore has the seventeen columns but has not run CreateChildTables or
        ''' CreateRelation.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New CMISST01Table)
        End Function

        ''' <summary>
        ''' Adds the column fields to the base collection in a fixed order, PKEY first and
        ''' DESCRIPTION last. Each constructor calls it once, right after assigning the fields.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(Me.PKEYColumn)
            MyBase.Columns.Add(Me.USERDATZUIDBERColumn)
            MyBase.Columns.Add(Me.USERDATAENIDBERColumn)
            MyBase.Columns.Add(Me.REFPKEYColumn)
            MyBase.Columns.Add(Me.REFPKEYMAINColumn)
            MyBase.Columns.Add(Me.IDXColumn)
            MyBase.Columns.Add(Me.CMISPROPERTYNAMEColumn)
            MyBase.Columns.Add(Me.LFLDPARAMSColumn)
            MyBase.Columns.Add(Me.POPULATEASColumn)
            MyBase.Columns.Add(Me.CARDINALITYColumn)
            MyBase.Columns.Add(Me.INTERNALVALUETYPEColumn)
            MyBase.Columns.Add(Me.EXTERNALVALUETYPEColumn)
            MyBase.Columns.Add(Me.CONVERTERIDENTIFIERColumn)
            MyBase.Columns.Add(Me.SUBTABLEINDICESColumn)
            MyBase.Columns.Add(Me.SEPARATORColumn)
            MyBase.Columns.Add(Me.UPDATABILITYColumn)
            MyBase.Columns.Add(Me.DESCRIPTIONColumn)
        End Sub

        ''' <summary>
        ''' Overridable, so a derived table can build different child tables. Each child is
        ''' constructed with Me as its parent, and the locals are not used afterwards.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim _CMISST01ST01Table As New CMISST01ST01View.CMISST01ST01Table(Me)
            Dim _LFLDKEYTable As New LFLDKEYTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses a view constructor from the runtime type of parentRow, testing in the order
        ''' written and taking the first match. With no parent row the view is built on this table
        ''' alone, and a parent of any type not listed goes to the base CreateView. For example, a
        ''' CMISView.CMISRowView parent goes to the overload that takes a CMISRowView and
        ''' parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, _
ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Dim result As ObroFen.Data.ModelView = Nothing
            If (parentRow Is Nothing) Then
                result = New CMISST01View(Me)
            ElseIf (TypeOf parentRow Is CMISView.CMISRowView) Then
                result = New CMISST01View(CType(parentRow, CMISView.CMISRowView), parentRelation)
            ElseIf (TypeOf parentRow Is CMISView.CMISTable.CMISRow) Then
                result = New CMISST01View(CType(parentRow, CMISView.CMISTable.CMISRow), parentRelation)
            ElseIf (TypeOf parentRow Is CMISST01View.CMISST01RowView) Then
                result = New CMISST01View(CType(parentRow, CMISST01View.CMISST01RowView), parentRelation)
            ElseIf (TypeOf parentRow Is CMISST01View.CMISST01Table.CMISST01Row) Then
                result = New CMISST01View(CType(parentRow, CMISST01View.CMISST01Table.CMISST01Row), parentRelation)
            Else
                result = MyBase.CreateView(parentRelation, parentRow)
            End If
            Return result
        End Function

        ''' <summary>
        ''' Seeds the primary key column of a new row with the row's RowIdentifier, so a row from
        ''' NewRow has a key before any caller sets one.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates and initializes a row but does not add it to the table. Callers add it with
        ''' AddRow, as the child accessors below do with their child tables.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New CMISST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(CMISST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Reports the table kind as PatConstants.enumTableKind.GxClasses for every instance.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.GxClasses
            End Get
        End Property

        Partial Public Class CMISST01Row
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Each property below casts _container to CMISST01Table and reads or writes through
            ''' the matching column object. A row therefore works only while its container is a
            ''' CMISST01Table; any other container type raises InvalidCastException.
            ''' </summary>
            Public Sub New(ByVal table As CMISST01Table)
                MyBase.New(table)
            End Sub


            ''' <summary>
            ''' The child accessors search by PKEY, so after it changes, children already added
            ''' under the old value are no longer found through this row.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container, CMISST01Table).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, CMISST01Table).PKEYColumn, Value)
                End Set
            End Property

            Public Property USERDATZUIDBER() As String
                Get
                    Return Me.Get(CType(_container, CMISST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, CMISST01Table).USERDATZUIDBERColumn, Value)
                End Set
            End Property

            Public Property USERDATAENIDBER() As String
                Get
                    Return Me.Get(CType(_container, CMISST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, CMISST01Table).USERDATAENIDBERColumn, Value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, CMISST01Table).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, CMISST01Table).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return Me.Get(CType(_container, CMISST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, CMISST01Table).REFPKEYMAINColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is Int32. For CMISST01ST01 child rows, the default indexer fills the column of
            ''' the same name with the row's position.
            ''' </summary>
            Public Property IDX() As Int32
                Get
                    Return Me.Get(CType(_container, CMISST01Table).IDXColumn)
                End Get
                Set(ByVal Value As Int32)
                    Me.Set(CType(_container, CMISST01Table).IDXColumn, Value)
                End Set
            End Property

            Public Property CMISPROPERTYNAME() As String
                Get
                    Return Me.Get(CType(_container, CMISST01Table).CMISPROPERTYNAMEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, CMISST01Table).CMISPROPERTYNAMEColumn, Value)
                End Set
            End Property

            Public Property LFLDPARAMS() As String
                Get
                    Return Me.Get(CType(_container, CMISST01Table).LFLDPARAMSColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, CMISST01Table).LFLDPARAMSColumn, Value)
                End Set
            End Property

            Public Property POPULATEAS() As Int32
                Get
                    Return Me.Get(CType(_container, CMISST01Table).POPULATEASColumn)
                End Get
                Set(ByVal Value As Int32)
                    Me.Set(CType(_container, CMISST01Table).POPULATEASColumn, Value)
                End Set
            End Property

            Public Property CARDINALITY() As Int32
                Get
                    Return Me.Get(CType(_container, CMISST01Table).CARDINALITYColumn)
                End Get
                Set(ByVal Value As Int32)
                    Me.Set(CType(_container, CMISST01Table).CARDINALITYColumn, Value)
                End Set
            End Property

            Public Property INTERNALVALUETYPE() As Int32
                Get
                    Return Me.Get(CType(_container, CMISST01Table).INTERNALVALUETYPEColumn)
                End Get
                Set(ByVal Value As Int32)
                    Me.Set(CType(_container, CMISST01Table).INTERNALVALUETYPEColumn, Value)
                End Set
            End Property

            Public Property EXTERNALVALUETYPE() As Int32
                Get
                    Return Me.Get(CType(_container, CMISST01Table).EXTERNALVALUETYPEColumn)
                End Get
                Set(ByVal Value As Int32)
                    Me.Set(CType(_container, CMISST01Table).EXTERNALVALUETYPEColumn, Value)
                End Set
            End Property

            Public Property CONVERTERIDENTIFIER() As String
                Get
                    Return Me.Get(CType(_container, CMISST01Table).CONVERTERIDENTIFIERColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, CMISST01Table).CONVERTERIDENTIFIERColumn, Value)
                End Set
            End Property

            Public Property SUBTABLEINDICES() As String
                Get
                    Return Me.Get(CType(_container, CMISST01Table).SUBTABLEINDICESColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, CMISST01Table).SUBTABLEINDICESColumn, Value)
                End Set
            End Property

            Public Property SEPARATOR() As String
                Get
                    Return Me.Get(CType(_container, CMISST01Table).SEPARATORColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, CMISST01Table).SEPARATORColumn, Value)
                End Set
            End Property

            Public Property UPDATABILITY() As Int32
                Get
                    Return Me.Get(CType(_container, CMISST01Table).UPDATABILITYColumn)
                End Get
                Set(ByVal Value As Int32)
                    Me.Set(CType(_container, CMISST01Table).UPDATABILITYColumn, Value)
                End Set
            End Property

            Public Property DESCRIPTION() As String
                Get
                    Return Me.Get(CType(_container, CMISST01Table).DESCRIPTIONColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, CMISST01Table).DESCRIPTIONColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Default indexer that returns the CMISST01ST01 child at position rowIndex among those
            ''' whose REFPKEY equals this row's PKEY. If that position exists, the row there is
            ''' returned as is. Otherwise it returns Nothing when ensureRow is False, and when
            ''' ensureRow is True it appends child rows until the position exists and returns the
            ''' last one added. Example: with 2 children and rowIndex 4, three rows are added with
            ''' IDX 2, 3 and 4, and the one with IDX 4 is returned.
            ''' </summary>
            Default Public ReadOnly Property CMISST01ST01_Row(ByVal rowIndex As Int32, _
Optional ByVal ensureRow As Boolean = False) As CMISST01ST01View.CMISST01ST01Table.CMISST01ST01Row
                Get
                    Dim result As CMISST01ST01View.CMISST01ST01Table.CMISST01ST01Row = Nothing
                    ' GetSafeChildTableProperties looks up the child table by the same name the
                    ' relation uses, "CMISST01ST01".
                    Dim _CMISST01ST01Table As CMISST01ST01View.CMISST01ST01Table = CType(MyBase.GetSafeChildTableProperties("CMISST01ST01"), CMISST01ST01View.CMISST01ST01Table)
                    ' The index on REFPKEY groups child rows by parent key. childRows is read
                    ' again in the loop condition, so the loop ends only if this collection grows
                    ' as AddRow adds rows under the same key.
                    Dim childRows As ObroFen.Data.Collections.ModelRowCollection = _CMISST01ST01Table.IndexContainer.GetIndex(_CMISST01ST01Table.REFPKEYColumn).Rows(Me.PKEY)
                    If (childRows.Count > rowIndex) Then
                        result = CType(childRows(rowIndex), CMISST01ST01View.CMISST01ST01Table.CMISST01ST01Row)
                    ElseIf (ensureRow) Then
                        ' Do ... Loop While runs the body at least once, which fits here because
                        ' this branch is reached only when childRows.Count <= rowIndex.
                        Do
                            result = CType(_CMISST01ST01Table.NewRow, CMISST01ST01View.CMISST01ST01Table.CMISST01ST01Row)
                            ' The Guid "N" format gives 32 hexadecimal digits without hyphens.
                            ' Each new child gets a fresh key, which replaces any key the child's
                            ' NewRow set.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY ties the child to this row, which is what places it in the
                            ' index lookup above.
                            result.REFPKEY = Me.PKEY
                            ' IDX is read before AddRow, so it equals the position the new row
                            ' takes: with 2 existing children, the first new row gets IDX 2.
                            result.IDX = childRows.Count
                            _CMISST01ST01Table.AddRow(result)
                        Loop While (childRows.Count <= rowIndex)
                    Else
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Returns every CMISST01ST01 child under this row's PKEY as typed rows. Unlike the
            ''' indexer, it never creates rows.
            ''' </summary>
            Public ReadOnly Property CMISST01ST01_Rows() As IEnumerable(Of CMISST01ST01View.CMISST01ST01Table.CMISST01ST01Row)
                Get
                    Dim _CMISST01ST01Table As CMISST01ST01View.CMISST01ST01Table = CType(MyBase.GetSafeChildTableProperties("CMISST01ST01"), CMISST01ST01View.CMISST01ST01Table)
                    Return _CMISST01ST01Table.IndexContainer.GetIndex(_CMISST01ST01Table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of CMISST01ST01View.CMISST01ST01Table.CMISST01ST01Row)()
                End Get
            End Property

            ''' <summary>
            ''' Returns the first LFLDKEY child under this row's PKEY and creates and adds one when
            ''' there is none. Reading this property, LFLDKEY or LFLDKEY_DESC on a row without a
            ''' child therefore adds a row to the LFLDKEY table. Only the first child is used even
            ''' when several share the same REFPKEY. A created row gets a new GUID key and REFPKEY
            ''' but, unlike the indexer's rows, no IDX.
            ''' </summary>
            Public ReadOnly Property LFLDKEY_Row() As CMISST01View.LFLDKEYTable.LFLDKEYRow
                Get
                    Dim result As CMISST01View.LFLDKEYTable.LFLDKEYRow = Nothing
                    Dim _LFLDKEYTable As CMISST01View.LFLDKEYTable = CType(MyBase.GetSafeChildTableProperties("LFLDKEY"), CMISST01View.LFLDKEYTable)
                    Dim childRows As ObroFen.Data.Collections.ModelRowCollection = _LFLDKEYTable.IndexContainer.GetIndex(_LFLDKEYTable.REFPKEYColumn).Rows(Me.PKEY)
                    If (childRows.Count > 0) Then
                        result = CType(childRows(0), CMISST01View.LFLDKEYTable.LFLDKEYRow)
                    Else
                        result = CType(_LFLDKEYTable.NewRow, CMISST01View.LFLDKEYTable.LFLDKEYRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        _LFLDKEYTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Reads VALUEDB of the LFLDKEY child, which LFLDKEY_Row creates if it is missing.
            ''' </summary>
            Public Property LFLDKEY() As String
                Get
                    Return Me.LFLDKEY_Row.VALUEDB
                End Get
                Set(ByVal Value As String)
                    ' The setter writes only when Compare.String.Invoke returns False for the
                    ' stored VALUEDB and the new value. VALUEDB and VALUE then both take the new
                    ' value, and VALUE1 to VALUE8 are cleared to Nothing. Example: with VALUEDB
                    ' "A" and VALUE3 "x", setting "B" leaves VALUEDB "B", VALUE "B" and VALUE3
                    ' Nothing, while setting "A" again changes nothing and VALUE3 stays "x".
                    Dim row As CMISST01View.LFLDKEYTable.LFLDKEYRow = Me.LFLDKEY_Row
                    If (Not (ObroFen.Common.CommonFunctions.Compare.String.Invoke(row.VALUEDB, Value))) Then
                        row.VALUEDB = Value
                        row.VALUE = Value
                        row.VALUE1 = Nothing
                        row.VALUE2 = Nothing
                        row.VALUE3 = Nothing
                        row.VALUE4 = Nothing
                        row.VALUE5 = Nothing
                        row.VALUE6 = Nothing
                        row.VALUE7 = Nothing
                        row.VALUE8 = Nothing
                    End If
                    row = Nothing
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the LFLDKEY child and creates the child if it is missing. Right
            ''' after a change through LFLDKEY it equals the new VALUEDB, until something else
            ''' writes VALUE.
            ''' </summary>
            Public ReadOnly Property LFLDKEY_DESC() As String
                Get
                    Return Me.LFLDKEY_Row.VALUE
                End Get
            End Property
        End Class
    End Class


#End Region

End Class
End Namespace
