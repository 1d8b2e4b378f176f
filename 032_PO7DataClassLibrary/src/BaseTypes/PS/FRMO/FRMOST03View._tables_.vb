' Models the FRMOST03 table with its columns, child tables and typed rows, and a view whose rows
' wrap that table's rows. The constructor that takes a parent table adds the seven columns and
' builds eight child tables. It then relates each child's REFPKEY column to this table's PKEY
' before InitClass runs. Row properties read and write cells through the owning table's column
' objects. Child-row accessors find children in the child table's REFPKEY index using the row's
' PKEY, and some create and add a child when none is found. CreateView chooses a view constructor
' by the runtime type of the parent row.
Imports PO7DataClassLibrary.BaseTypes.Common.FUNET
Imports PO7DataClassLibrary.Common
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.FRMO

Partial Public Class FRMOST03View

  Inherits ObroFen.Data.Specialized.ModelView

#Region "Column definitions"
#End Region

#Region "Column accessors"

  ''' <summary>
  ''' Each column accessor in this region returns its underscore-prefixed backing field unchanged,
  ''' typed as ModelColumn(Of String, String), so repeated reads yield the same column instance.
  ''' </summary>
  Public ReadOnly Property DCSIGNINFORM_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _DCSIGNINFORM_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property DCSIGNKOMUPATTERN_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _DCSIGNKOMUPATTERN_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property DCSIGNKOMUPATTERN_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _DCSIGNKOMUPATTERN_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property DCSIGNKOMUPATTERN_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _DCSIGNKOMUPATTERN_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property DCSIGNKOMUPATTERN_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _DCSIGNKOMUPATTERN_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property DCSIGNKOMUPATTERN_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _DCSIGNKOMUPATTERN_VALUEDBColumn
    End Get
  End Property

#End Region

#Region "New Row Factory"

  ''' <summary>
  ''' Wraps an inner table row in a typed row view bound to this view; CType throws
  ''' InvalidCastException when innerRow is a row of any other class, so this view only works over
  ''' FRMOST03Row instances.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    Return New FRMOST03RowView(Me, CType(innerRow, FRMOST03Table.FRMOST03Row))
  End Function

  ''' <summary>
  ''' Must name the same type that NewRow above constructs, so the two are changed together.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(FRMOST03RowView)
    End Get
  End Property

#End Region

#Region "Table definition"

  Partial Public Class FRMOST03Table
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Builds a table with the same columns but with no parent table, no child tables and no
    ''' relations; Clone uses this constructor.
    ''' </summary>
    Protected Sub New()
      MyBase.New("FRMOST03")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' The order matters: the columns are added first because CreateRelation looks up PKEY through
    ''' Columns.Column. The child tables are built next so the relation calls can reach their
    ''' REFPKEY columns by table name. InitClass runs last, after the table is complete.
    ''' </summary>
    Public Sub New(parentTable As FRMOView.FRMOTable)
      MyBase.New("FRMOST03", parentTable)
      AddColumns()
      CreateChildTables()

      ' Each relation pairs this table's PKEY with one child table's REFPKEY, and all eight pass
      ' True as the last argument. The child accessors on FRMOST03Row depend on this same
      ' PKEY-to-REFPKEY link when they search the child indexes.
      CreateRelation("FRMOST03_FRMOST03ST01", Columns.Column("PKEY"), Column("FRMOST03ST01", "REFPKEY"), True)
      CreateRelation("FRMOST03_CHECKIDAREA", Columns.Column("PKEY"), Column("CHECKIDAREA", "REFPKEY"), True)
      CreateRelation("FRMOST03_CHECKIDBUSINESSUNIT", Columns.Column("PKEY"), Column("CHECKIDBUSINESSUNIT", "REFPKEY"), True)
      CreateRelation("FRMOST03_CHECKIDDEPARTMENT", Columns.Column("PKEY"), Column("CHECKIDDEPARTMENT", "REFPKEY"), True)
      CreateRelation("FRMOST03_CHECKIDFIRM", Columns.Column("PKEY"), Column("CHECKIDFIRM", "REFPKEY"), True)
      CreateRelation("FRMOST03_CHECKIDSPECIALISM", Columns.Column("PKEY"), Column("CHECKIDSPECIALISM", "REFPKEY"), True)
      CreateRelation("FRMOST03_DCSIGNINFORM", Columns.Column("PKEY"), Column("DCSIGNINFORM", "REFPKEY"), True)
      CreateRelation("FRMOST03_DCSIGNKOMUPATTERN", Columns.Column("PKEY"), Column("DCSIGNKOMUPATTERN", "REFPKEY"), True)

      InitClass()
    End Sub

    ''' <summary>
    ''' Starts the clone from the protected parameterless constructor, so the new instance gets this
    ''' table's columns but not the parent-linked setup from the other constructor before InitClone
    ''' works on it.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New FRMOST03Table())
    End Function

    ''' <summary>
    ''' VB runs instance field initializers after MyBase.New and before the rest of the constructor
    ''' body, so the column fields below already hold their objects when both constructors call
    ''' this.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(USERDATZUIDBERColumn)
      Columns.Add(USERDATAENIDBERColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(REFPKEYMAINColumn)
      Columns.Add(IDXColumn)
      Columns.Add(DCSIGNTARGETDATEColumn)
    End Sub

    ''' <summary>
    ''' The locals are discarded. The row accessors later reach these tables only by name through
    ''' GetSafeChildTableProperties, so each child constructor has to attach itself to the parent
    ''' table passed as Me. Overridable lets a derived table supply a different set.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim _FRMOST03ST01 As New FRMOST03ST01View.FRMOST03ST01Table(Me)
      Dim _CHECKIDAREA As New CHECKIDAREATable(Me)
      Dim _CHECKIDBUSINESSUNIT As New CHECKIDBUSINESSUNITTable(Me)
      Dim _CHECKIDDEPARTMENT As New CHECKIDDEPARTMENTTable(Me)
      Dim _CHECKIDFIRM As New CHECKIDFIRMTable(Me)
      Dim _CHECKIDSPECIALISM As New CHECKIDSPECIALISMTable(Me)
      Dim _DCSIGNINFORM As New DCSIGNINFORMTable(Me)
      Dim _DCSIGNKOMUPATTERN As New DCSIGNKOMUPATTERNTable(Me)
    End Sub

#Region "Column definitions"
    ''' <summary>
    ''' PKEY is the only column flagged IsPKey. The string columns default to Nothing and IDX
    ''' defaults to 0.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
    Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly DCSIGNTARGETDATEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("DCSIGNTARGETDATE", Nothing)
#End Region

#Region "Create View"

    ''' <summary>
    ''' Dispatch runs in this order. Nothing gives a view over the whole table. FRMO-level row views
    ''' and rows come next, then this table's own row views and rows. Any other row type falls
    ''' through to the base implementation, so a new parent type needs its own branch placed before
    ''' the Else.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
      If parentRow Is Nothing Then
        Return New FRMOST03View(Me)
      ElseIf TypeOf parentRow Is FRMOView.FRMORowView Then
        Return New FRMOST03View(CType(parentRow, FRMOView.FRMORowView), parentRelation)
      ElseIf TypeOf parentRow Is FRMOView.FRMOTable.FRMORow Then
        Return New FRMOST03View(CType(parentRow, FRMOView.FRMOTable.FRMORow), parentRelation)
      ElseIf TypeOf parentRow Is FRMOST03RowView Then
        Return New FRMOST03View(CType(parentRow, FRMOST03RowView), parentRelation)
      ElseIf TypeOf parentRow Is FRMOST03Row Then
        Return New FRMOST03View(CType(parentRow, FRMOST03Row), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

#End Region

#Region "Create Row"

    ''' <summary>
    ''' Seeds the primary key from RowIdentifier so a new row has a PKEY before it is added. The
    ''' child accessors copy that PKEY into each child's REFPKEY, so a row with an empty key would
    ''' leave its children unlinked.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Only creates and initialises the row. Callers must still call AddRow, as the child accessors
    ''' below do for their own tables.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New FRMOST03Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(FRMOST03Row)
      End Get
    End Property

#End Region

#Region "Table kind"

    ''' <summary>
    ''' Always reports MODELVERSION for this table.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.MODELVERSION
      End Get
    End Property

#End Region

#Region "Row definition"

    Partial Public Class FRMOST03Row
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' Binds the row to its table. The property accessors below read that table back through
      ''' _container.
      ''' </summary>
      Public Sub New(table As FRMOST03Table)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Every accessor casts _container to FRMOST03Table on each call and passes that table's
      ''' column object to the generic Get/Set. A row held by a container of another type throws
      ''' InvalidCastException here.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return [Get](Of String)(CType(_container, FRMOST03Table).PKEYColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, FRMOST03Table).PKEYColumn, value)
        End Set
      End Property

      Public Property USERDATZUIDBER As String
        Get
          Return [Get](Of String)(CType(_container, FRMOST03Table).USERDATZUIDBERColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, FRMOST03Table).USERDATZUIDBERColumn, value)
        End Set
      End Property

      Public Property USERDATAENIDBER As String
        Get
          Return [Get](Of String)(CType(_container, FRMOST03Table).USERDATAENIDBERColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, FRMOST03Table).USERDATAENIDBERColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' REFPKEY and REFPKEYMAIN are plain string cells. Nothing in this class fills them for
      ''' FRMOST03 rows themselves; the child accessors below set REFPKEY only on the child rows
      ''' they create.
      ''' </summary>
      Public Property REFPKEY As String
        Get
          Return [Get](Of String)(CType(_container, FRMOST03Table).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, FRMOST03Table).REFPKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEYMAIN As String
        Get
          Return [Get](Of String)(CType(_container, FRMOST03Table).REFPKEYMAINColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, FRMOST03Table).REFPKEYMAINColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' IDX is the only Integer column and reads 0 until set. Child rows created by
      ''' FRMOST03ST01_Row get their IDX from their position count.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return [Get](Of Integer)(CType(_container, FRMOST03Table).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(CType(_container, FRMOST03Table).IDXColumn, value)
        End Set
      End Property

      Public Property DCSIGNTARGETDATE As String
        Get
          Return [Get](Of String)(CType(_container, FRMOST03Table).DCSIGNTARGETDATEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, FRMOST03Table).DCSIGNTARGETDATEColumn, value)
        End Set
      End Property

#Region "FRMOST03ST01"

      ''' <summary>
      ''' The default property, so row(i) returns the i-th FRMOST03ST01 child whose REFPKEY equals
      ''' this row's PKEY. The index counts position in the index collection, not the IDX value.
      ''' With ensureRow False, an index past the end returns Nothing. Example: with 2 children,
      ''' row(4, True) adds children with IDX 2, 3 and 4, then returns the last one.
      ''' </summary>
      Default Public ReadOnly Property FRMOST03ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FRMOST03ST01View.FRMOST03ST01Table.FRMOST03ST01Row
        Get
          Dim ltabFRMOST03ST01 As FRMOST03ST01View.FRMOST03ST01Table = CType(GetSafeChildTableProperties("FRMOST03ST01"), FRMOST03ST01View.FRMOST03ST01Table)
          ' The index lookup by PKEY returns every child row linked to this row. The loop below
          ' re-reads Count on this same collection after each AddRow, so it relies on the
          ' collection reflecting rows added to the table.
          Dim lrowFRMOST03ST01Rows As ObroFen.Data.Collections.ModelRowCollection = ltabFRMOST03ST01.IndexContainer.GetIndex(ltabFRMOST03ST01.REFPKEYColumn).Rows(Me.PKEY)
          If lrowFRMOST03ST01Rows.Count > rowIndex Then
            Return CType(lrowFRMOST03ST01Rows(rowIndex), FRMOST03ST01View.FRMOST03ST01Table.FRMOST03ST01Row)
          ElseIf ensureRow Then
            Dim lrowNew As FRMOST03ST01View.FRMOST03ST01Table.FRMOST03ST01Row = Nothing
            ' Do...Loop While always runs once. That is correct here because this branch is
            ' reached only when Count <= rowIndex, so at least one row is missing.
            Do
              lrowNew = CType(ltabFRMOST03ST01.NewRow(), FRMOST03ST01View.FRMOST03ST01Table.FRMOST03ST01Row)
              ' Format "N" gives 32 hexadecimal digits with no hyphens, so each created child gets
              ' a new unique key.
              lrowNew.PKEY = System.Guid.NewGuid.ToString("N")
              lrowNew.REFPKEY = Me.PKEY
              ' IDX is read before AddRow, so new children are numbered from the current count
              ' upward. With 3 existing rows, the first new child gets IDX 3.
              lrowNew.IDX = lrowFRMOST03ST01Rows.Count
              ltabFRMOST03ST01.AddRow(lrowNew)
            Loop While lrowFRMOST03ST01Rows.Count <= rowIndex
            Return lrowNew
          End If
          Return Nothing
        End Get
      End Property

      ''' <summary>
      ''' Uses the same index lookup as the default property but never creates rows. With no
      ''' children, the sequence is simply empty.
      ''' </summary>
      Public ReadOnly Property FRMOST03ST01_Rows() As IEnumerable(Of FRMOST03ST01View.FRMOST03ST01Table.FRMOST03ST01Row)
        Get
          Dim ltabFRMOST03ST01 As FRMOST03ST01View.FRMOST03ST01Table = CType(GetSafeChildTableProperties("FRMOST03ST01"), FRMOST03ST01View.FRMOST03ST01Table)
          Return ltabFRMOST03ST01.IndexContainer.GetIndex(ltabFRMOST03ST01.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of FRMOST03ST01View.FRMOST03ST01Table.FRMOST03ST01Row)
        End Get
      End Property

#End Region

#Region "CHECKIDAREA"

      ''' <summary>
      ''' Returns the first CHECKIDAREA child linked by REFPKEY, and creates and adds one when there
      ''' is none. Any read through this property, including the CHECKIDAREA getter and
      ''' CHECKIDAREA_DESC, can therefore add a row to the child table. Extra matching rows are
      ''' ignored.
      ''' </summary>
      Public ReadOnly Property CHECKIDAREA_Row() As FRMOST03View.CHECKIDAREATable.CHECKIDAREARow
        Get
          Dim ltab_CHECKIDAREA As FRMOST03View.CHECKIDAREATable = CType(GetSafeChildTableProperties("CHECKIDAREA"), FRMOST03View.CHECKIDAREATable)
          Dim lrow_CHECKIDAREARows As ObroFen.Data.Collections.ModelRowCollection = ltab_CHECKIDAREA.IndexContainer.GetIndex(ltab_CHECKIDAREA.REFPKEYColumn).Rows(Me.PKEY)
          If lrow_CHECKIDAREARows.Count <> 0 Then
            Return CType(lrow_CHECKIDAREARows(0), FRMOST03View.CHECKIDAREATable.CHECKIDAREARow)
          Else
            Dim lrowNew As FRMOST03View.CHECKIDAREATable.CHECKIDAREARow = CType(ltab_CHECKIDAREA.NewRow(), FRMOST03View.CHECKIDAREATable.CHECKIDAREARow)
            lrowNew.PKEY = System.Guid.NewGuid.ToString("N")
            lrowNew.REFPKEY = Me.PKEY
            ltab_CHECKIDAREA.AddRow(lrowNew)
            Return lrowNew
          End If
        End Get
      End Property

      ''' <summary>
      ''' Both getter and setter go through CHECKIDAREA_Row, so each call repeats the index lookup.
      ''' </summary>
      Public Property CHECKIDAREA As String
        Get
          Return CHECKIDAREA_Row.VALUEDB
        End Get
        Set(value As String)
          With CHECKIDAREA_Row
            ' Writes happen only when Compare.String reports a difference. Assigning the current
            ' VALUEDB again leaves VALUE and VALUE1 through VALUE23 untouched.
            If Not Compare.String(.VALUEDB, value) Then
              .VALUEDB = value
              ' On a change, VALUE receives the raw value and VALUE1 through VALUE23 are cleared.
              ' After setting "X", both CHECKIDAREA and CHECKIDAREA_DESC read "X".
              .VALUE = value
              .VALUE1 = Nothing
              .VALUE2 = Nothing
              .VALUE3 = Nothing
              .VALUE4 = Nothing
              .VALUE5 = Nothing
              .VALUE6 = Nothing
              .VALUE7 = Nothing
              .VALUE8 = Nothing
              .VALUE9 = Nothing
              .VALUE10 = Nothing
              .VALUE11 = Nothing
              .VALUE12 = Nothing
              .VALUE13 = Nothing
              .VALUE14 = Nothing
              .VALUE15 = Nothing
              .VALUE16 = Nothing
              .VALUE17 = Nothing
              .VALUE18 = Nothing
              .VALUE19 = Nothing
              .VALUE20 = Nothing
              .VALUE21 = Nothing
              .VALUE22 = Nothing
              .VALUE23 = Nothing
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE from the same get-or-create row, so reading it can also create the child
      ''' row.
      ''' </summary>
      Public ReadOnly Property CHECKIDAREA_DESC As String
        Get
          Return CHECKIDAREA_Row.VALUE
        End Get
      End Property

#End Region

#Region "CHECKIDBUSINESSUNIT"

      ''' <summary>
      ''' Same get-or-create lookup as CHECKIDAREA_Row, against the CHECKIDBUSINESSUNIT child table
      ''' named in the relation set up by the parent-table constructor.
      ''' </summary>
      Public ReadOnly Property CHECKIDBUSINESSUNIT_Row() As FRMOST03View.CHECKIDBUSINESSUNITTable.CHECKIDBUSINESSUNITRow
        Get
          Dim ltab_CHECKIDBUSINESSUNIT As FRMOST03View.CHECKIDBUSINESSUNITTable = CType(GetSafeChildTableProperties("CHECKIDBUSINESSUNIT"), FRMOST03View.CHECKIDBUSINESSUNITTable)
          Dim lrow_CHECKIDBUSINESSUNITRows As ObroFen.Data.Collections.ModelRowCollection = ltab_CHECKIDBUSINESSUNIT.IndexContainer.GetIndex(ltab_CHECKIDBUSINESSUNIT.REFPKEYColumn).Rows(Me.PKEY)
          If lrow_CHECKIDBUSINESSUNITRows.Count <> 0 Then
            Return CType(lrow_CHECKIDBUSINESSUNITRows(0), FRMOST03View.CHECKIDBUSINESSUNITTable.CHECKIDBUSINESSUNITRow)
          Else
            Dim lrowNew As FRMOST03View.CHECKIDBUSINESSUNITTable.CHECKIDBUSINESSUNITRow = CType(ltab_CHECKIDBUSINESSUNIT.NewRow(), FRMOST03View.CHECKIDBUSINESSUNITTable.CHECKIDBUSINESSUNITRow)
            lrowNew.PKEY = System.Guid.NewGuid.ToString("N")
            lrowNew.REFPKEY = Me.PKEY
            ltab_CHECKIDBUSINESSUNIT.AddRow(lrowNew)
            Return lrowNew
          End If
        End Get
      End Property

      ''' <summary>
      ''' The setter writes only when VALUEDB differs from the new value. It then sets VALUEDB and
      ''' VALUE to that value and clears VALUE1 through VALUE23.
      ''' </summary>
      Public Property CHECKIDBUSINESSUNIT As String
        Get
          Return CHECKIDBUSINESSUNIT_Row.VALUEDB
        End Get
        Set(value As String)
          With CHECKIDBUSINESSUNIT_Row
            If Not Compare.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
              .VALUE1 = Nothing
              .VALUE2 = Nothing
              .VALUE3 = Nothing
              .VALUE4 = Nothing
              .VALUE5 = Nothing
              .VALUE6 = Nothing
              .VALUE7 = Nothing
              .VALUE8 = Nothing
              .VALUE9 = Nothing
              .VALUE10 = Nothing
              .VALUE11 = Nothing
              .VALUE12 = Nothing
              .VALUE13 = Nothing
              .VALUE14 = Nothing
              .VALUE15 = Nothing
              .VALUE16 = Nothing
              .VALUE17 = Nothing
              .VALUE18 = Nothing
              .VALUE19 = Nothing
              .VALUE20 = Nothing
              .VALUE21 = Nothing
              .VALUE22 = Nothing
              .VALUE23 = Nothing
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE from the CHECKIDBUSINESSUNIT child row, which equals the raw value right
      ''' after a changing assignment.
      ''' </summary>
      Public ReadOnly Property CHECKIDBUSINESSUNIT_DESC As String
        Get
          Return CHECKIDBUSINESSUNIT_Row.VALUE
        End Get
      End Property

#End Region

#Region "CHECKIDDEPARTMENT"

      ''' <summary>
      ''' Get-or-create lookup for the CHECKIDDEPARTMENT child. A missing row is created with a new
      ''' GUID PKEY and this row's PKEY as REFPKEY.
      ''' </summary>
      Public ReadOnly Property CHECKIDDEPARTMENT_Row() As FRMOST03View.CHECKIDDEPARTMENTTable.CHECKIDDEPARTMENTRow
        Get
          Dim ltab_CHECKIDDEPARTMENT As FRMOST03View.CHECKIDDEPARTMENTTable = CType(GetSafeChildTableProperties("CHECKIDDEPARTMENT"), FRMOST03View.CHECKIDDEPARTMENTTable)
          Dim lrow_CHECKIDDEPARTMENTRows As ObroFen.Data.Collections.ModelRowCollection = ltab_CHECKIDDEPARTMENT.IndexContainer.GetIndex(ltab_CHECKIDDEPARTMENT.REFPKEYColumn).Rows(Me.PKEY)
          If lrow_CHECKIDDEPARTMENTRows.Count <> 0 Then
            Return CType(lrow_CHECKIDDEPARTMENTRows(0), FRMOST03View.CHECKIDDEPARTMENTTable.CHECKIDDEPARTMENTRow)
          Else
            Dim lrowNew As FRMOST03View.CHECKIDDEPARTMENTTable.CHECKIDDEPARTMENTRow = CType(ltab_CHECKIDDEPARTMENT.NewRow(), FRMOST03View.CHECKIDDEPARTMENTTable.CHECKIDDEPARTMENTRow)
            lrowNew.PKEY = System.Guid.NewGuid.ToString("N")
            lrowNew.REFPKEY = Me.PKEY
            ltab_CHECKIDDEPARTMENT.AddRow(lrowNew)
            Return lrowNew
          End If
        End Get
      End Property

      ''' <summary>
      ''' The change test uses Compare.String on VALUEDB. Only a differing value rewrites VALUEDB
      ''' and VALUE and resets VALUE1 through VALUE23 to Nothing.
      ''' </summary>
      Public Property CHECKIDDEPARTMENT As String
        Get
          Return CHECKIDDEPARTMENT_Row.VALUEDB
        End Get
        Set(value As String)
          With CHECKIDDEPARTMENT_Row
            If Not Compare.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
              .VALUE1 = Nothing
              .VALUE2 = Nothing
              .VALUE3 = Nothing
              .VALUE4 = Nothing
              .VALUE5 = Nothing
              .VALUE6 = Nothing
              .VALUE7 = Nothing
              .VALUE8 = Nothing
              .VALUE9 = Nothing
              .VALUE10 = Nothing
              .VALUE11 = Nothing
              .VALUE12 = Nothing
              .VALUE13 = Nothing
              .VALUE14 = Nothing
              .VALUE15 = Nothing
              .VALUE16 = Nothing
              .VALUE17 = Nothing
              .VALUE18 = Nothing
              .VALUE19 = Nothing
              .VALUE20 = Nothing
              .VALUE21 = Nothing
              .VALUE22 = Nothing
              .VALUE23 = Nothing
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Reads VALUE through CHECKIDDEPARTMENT_Row, so reading it may add the child row.
      ''' </summary>
      Public ReadOnly Property CHECKIDDEPARTMENT_DESC As String
        Get
          Return CHECKIDDEPARTMENT_Row.VALUE
        End Get
      End Property

#End Region

#Region "CHECKIDFIRM"

      ''' <summary>
      ''' Get-or-create lookup for the CHECKIDFIRM child. When several rows share this REFPKEY, only
      ''' the first one in the index collection is used.
      ''' </summary>
      Public ReadOnly Property CHECKIDFIRM_Row() As FRMOST03View.CHECKIDFIRMTable.CHECKIDFIRMRow
        Get
          Dim ltab_CHECKIDFIRM As FRMOST03View.CHECKIDFIRMTable = CType(GetSafeChildTableProperties("CHECKIDFIRM"), FRMOST03View.CHECKIDFIRMTable)
          Dim lrow_CHECKIDFIRMRows As ObroFen.Data.Collections.ModelRowCollection = ltab_CHECKIDFIRM.IndexContainer.GetIndex(ltab_CHECKIDFIRM.REFPKEYColumn).Rows(Me.PKEY)
          If lrow_CHECKIDFIRMRows.Count <> 0 Then
            Return CType(lrow_CHECKIDFIRMRows(0), FRMOST03View.CHECKIDFIRMTable.CHECKIDFIRMRow)
          Else
            Dim lrowNew As FRMOST03View.CHECKIDFIRMTable.CHECKIDFIRMRow = CType(ltab_CHECKIDFIRM.NewRow(), FRMOST03View.CHECKIDFIRMTable.CHECKIDFIRMRow)
            lrowNew.PKEY = System.Guid.NewGuid.ToString("N")
            lrowNew.REFPKEY = Me.PKEY
            ltab_CHECKIDFIRM.AddRow(lrowNew)
            Return lrowNew
          End If
        End Get
      End Property

      ''' <summary>
      ''' A changing assignment copies the value into VALUEDB and VALUE and clears VALUE1 through
      ''' VALUE23. An unchanged value writes nothing.
      ''' </summary>
      Public Property CHECKIDFIRM As String
        Get
          Return CHECKIDFIRM_Row.VALUEDB
        End Get
        Set(value As String)
          With CHECKIDFIRM_Row
            If Not Compare.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
              .VALUE1 = Nothing
              .VALUE2 = Nothing
              .VALUE3 = Nothing
              .VALUE4 = Nothing
              .VALUE5 = Nothing
              .VALUE6 = Nothing
              .VALUE7 = Nothing
              .VALUE8 = Nothing
              .VALUE9 = Nothing
              .VALUE10 = Nothing
              .VALUE11 = Nothing
              .VALUE12 = Nothing
              .VALUE13 = Nothing
              .VALUE14 = Nothing
              .VALUE15 = Nothing
              .VALUE16 = Nothing
              .VALUE17 = Nothing
              .VALUE18 = Nothing
              .VALUE19 = Nothing
              .VALUE20 = Nothing
              .VALUE21 = Nothing
              .VALUE22 = Nothing
              .VALUE23 = Nothing
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE of the CHECKIDFIRM child row, which is created on demand like the others.
      ''' </summary>
      Public ReadOnly Property CHECKIDFIRM_DESC As String
        Get
          Return CHECKIDFIRM_Row.VALUE
        End Get
      End Property

#End Region

#Region "CHECKIDSPECIALISM"

      ''' <summary>
      ''' Get-or-create lookup for the CHECKIDSPECIALISM child, keyed by this row's PKEY in that
      ''' table's REFPKEY index.
      ''' </summary>
      Public ReadOnly Property CHECKIDSPECIALISM_Row() As FRMOST03View.CHECKIDSPECIALISMTable.CHECKIDSPECIALISMRow
        Get
          Dim ltab_CHECKIDSPECIALISM As FRMOST03View.CHECKIDSPECIALISMTable = CType(GetSafeChildTableProperties("CHECKIDSPECIALISM"), FRMOST03View.CHECKIDSPECIALISMTable)
          Dim lrow_CHECKIDSPECIALISMRows As ObroFen.Data.Collections.ModelRowCollection = ltab_CHECKIDSPECIALISM.IndexContainer.GetIndex(ltab_CHECKIDSPECIALISM.REFPKEYColumn).Rows(Me.PKEY)
          If lrow_CHECKIDSPECIALISMRows.Count <> 0 Then
            Return CType(lrow_CHECKIDSPECIALISMRows(0), FRMOST03View.CHECKIDSPECIALISMTable.CHECKIDSPECIALISMRow)
          Else
            Dim lrowNew As FRMOST03View.CHECKIDSPECIALISMTable.CHECKIDSPECIALISMRow = CType(ltab_CHECKIDSPECIALISM.NewRow(), FRMOST03View.CHECKIDSPECIALISMTable.CHECKIDSPECIALISMRow)
            lrowNew.PKEY = System.Guid.NewGuid.ToString("N")
            lrowNew.REFPKEY = Me.PKEY
            ltab_CHECKIDSPECIALISM.AddRow(lrowNew)
            Return lrowNew
          End If
        End Get
      End Property

      ''' <summary>
      ''' The setter follows the same compare-then-write pattern. After a change, VALUEDB and VALUE
      ''' hold the new value and VALUE1 through VALUE23 are Nothing.
      ''' </summary>
      Public Property CHECKIDSPECIALISM As String
        Get
          Return CHECKIDSPECIALISM_Row.VALUEDB
        End Get
        Set(value As String)
          With CHECKIDSPECIALISM_Row
            If Not Compare.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
              .VALUE1 = Nothing
              .VALUE2 = Nothing
              .VALUE3 = Nothing
              .VALUE4 = Nothing
              .VALUE5 = Nothing
              .VALUE6 = Nothing
              .VALUE7 = Nothing
              .VALUE8 = Nothing
              .VALUE9 = Nothing
              .VALUE10 = Nothing
              .VALUE11 = Nothing
              .VALUE12 = Nothing
              .VALUE13 = Nothing
              .VALUE14 = Nothing
              .VALUE15 = Nothing
              .VALUE16 = Nothing
              .VALUE17 = Nothing
              .VALUE18 = Nothing
              .VALUE19 = Nothing
              .VALUE20 = Nothing
              .VALUE21 = Nothing
              .VALUE22 = Nothing
              .VALUE23 = Nothing
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE of the CHECKIDSPECIALISM child row, which reading may create.
      ''' </summary>
      Public ReadOnly Property CHECKIDSPECIALISM_DESC As String
        Get
          Return CHECKIDSPECIALISM_Row.VALUE
        End Get
      End Property

#End Region

#Region "DCSIGNINFORM"

      ''' <summary>
      ''' Get-or-create lookup for the DCSIGNINFORM child, using the same REFPKEY index search as
      ''' the other single-row children.
      ''' </summary>
      Public ReadOnly Property DCSIGNINFORM_Row() As FRMOST03View.DCSIGNINFORMTable.DCSIGNINFORMRow
        Get
          Dim ltab_DCSIGNINFORM As FRMOST03View.DCSIGNINFORMTable = CType(GetSafeChildTableProperties("DCSIGNINFORM"), FRMOST03View.DCSIGNINFORMTable)
          Dim lrow_DCSIGNINFORMRows As ObroFen.Data.Collections.ModelRowCollection = ltab_DCSIGNINFORM.IndexContainer.GetIndex(ltab_DCSIGNINFORM.REFPKEYColumn).Rows(Me.PKEY)
          If lrow_DCSIGNINFORMRows.Count <> 0 Then
            Return CType(lrow_DCSIGNINFORMRows(0), FRMOST03View.DCSIGNINFORMTable.DCSIGNINFORMRow)
          Else
            Dim lrowNew As FRMOST03View.DCSIGNINFORMTable.DCSIGNINFORMRow = CType(ltab_DCSIGNINFORM.NewRow(), FRMOST03View.DCSIGNINFORMTable.DCSIGNINFORMRow)
            lrowNew.PKEY = System.Guid.NewGuid.ToString("N")
            lrowNew.REFPKEY = Me.PKEY
            ltab_DCSIGNINFORM.AddRow(lrowNew)
            Return lrowNew
          End If
        End Get
      End Property

      ''' <summary>
      ''' Unlike the CHECKID setters, a change here writes only VALUEDB and VALUE. Any other fields
      ''' on the DCSIGNINFORM row keep their values.
      ''' </summary>
      Public Property DCSIGNINFORM As String
        Get
          Return DCSIGNINFORM_Row.VALUEDB
        End Get
        Set(value As String)
          With DCSIGNINFORM_Row
            If Not Compare.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE of the DCSIGNINFORM child row, which equals the last value assigned through
      ''' DCSIGNINFORM unless something else changes it.
      ''' </summary>
      Public ReadOnly Property DCSIGNINFORM_DESC As String
        Get
          Return DCSIGNINFORM_Row.VALUE
        End Get
      End Property

#End Region

    End Class

#End Region

  End Class

#End Region

End Class

End Namespace
