' Gives a P5AKTERow indexed access to the rows of seven child tables (BV_AMTAZIDBER, BV_BENLNDBER,
' BV_VARFLDIDBER, BV_BDMERKIDBER, BV_ADRSBER, BV_CMERKIDBER and BV_ERFBER) that point back to it
' through their REFPKEY column. For each child table, a _Row property finds the child at a given
' position among those whose REFPKEY equals this row's PKEY, and can append child rows until that
' position exists. A _Rows property enumerates all such children. The string ...El properties
' build on these: getters read with ensureRow False and give Nothing past the end, while setters
' write with ensureRow True, so any write grows the child list up to the index.
Namespace BaseTypes.PW.AKTE
Partial Public Class P5AKTEView
  Inherits ObroFen.Data.Specialized.ModelView
  Partial Public Class P5AKTETable
    Inherits ObroFen.Data.Specialized.ModelTable
    Partial Public Class P5AKTERow
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' Returns the BV_AMTAZIDBER child at position rowIndex (zero-based) among the rows whose
      ''' REFPKEY equals this row's PKEY. If that position does not exist yet, ensureRow decides the
      ''' result: with True, child rows are appended until it does; with False, the result is
      ''' Nothing. AMTAZEl and AMTAZDTEl go through this property, so both read and write the same
      ''' child row for a given index.
      ''' </summary>
      Public ReadOnly Property BV_AMTAZIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow
        Get
          Dim row As BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow
          ' DirectCast throws InvalidCastException if the object stored under "BV_AMTAZIDBER" is
          ' not a BV_AMTAZIDBERTable, so the key string and the table type must stay matched.
          Dim table As BV_AMTAZIDBERView.BV_AMTAZIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_AMTAZIDBER"), BV_AMTAZIDBERView.BV_AMTAZIDBERTable)
          ' Looks up the children through the index on REFPKEY, using this row's PKEY as the key.
          ' Only rows whose REFPKEY equals PKEY are counted, and positions refer to the order
          ' within this collection.
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
          ' Count must be larger than rowIndex for the position to exist. With 3 children, indexes
          ' 0 to 2 are found and index 3 falls through.
          If rows.Count > rowIndex Then
            row = DirectCast(rows(rowIndex), BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow)
          ElseIf ensureRow Then
            ' Appends one row per pass. The loop ends only when rows.Count passes rowIndex, so it
            ' relies on rows, taken from the index before the loop, growing with each AddRow.
            ' Example: with 2 children and rowIndex 4, it adds rows with IDX 2, 3 and 4, stops at
            ' Count 5, and returns the last one.
            Do
              row = DirectCast(table.NewRow(), BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow)
              ' Each new child gets a fresh key: a Guid in "N" format, which is 32 hex digits
              ' without hyphens.
              row.PKEY = Guid.NewGuid().ToString("N")
              ' Setting REFPKEY before AddRow lets the REFPKEY index see the new row as a child of
              ' this one.
              row.REFPKEY = PKEY
              ' IDX is set to the child's position at the moment it is added. In a gap-filling
              ' run, the rows therefore get consecutive IDX values and the last one gets IDX equal
              ' to rowIndex.
              row.IDX = rows.Count
              table.AddRow(row)
            Loop While rows.Count <= rowIndex
          Else
            ' This is the read-only case. No row is created, and callers such as the El getters
            ' turn it into a Nothing value.
            row = Nothing
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' Enumerates every BV_AMTAZIDBER child of this row through the same REFPKEY index the _Row
      ''' property uses. It never creates rows, so the result can be empty.
      ''' </summary>
      Public ReadOnly Property BV_AMTAZIDBER_Rows As IEnumerable(Of BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow)
        Get
          Dim table As BV_AMTAZIDBERView.BV_AMTAZIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_AMTAZIDBER"), BV_AMTAZIDBERView.BV_AMTAZIDBERTable)
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow)()
        End Get
      End Property

      ''' <summary>
      ''' Indexed access to the AMTAZ column of the child at the given index. A read past the end
      ''' gives Nothing; a write creates every missing child up to the index first.
      ''' </summary>
      Public Property AMTAZEl(index As Integer) As String
        Get
          Dim row As BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow = BV_AMTAZIDBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.AMTAZ
          End If
          Return Nothing
        End Get
        Set(value As String)
          ' Passes True, so assigning even Nothing at index 3 on a row with no children creates
          ' four child rows. In that case only the row at index 3 gets AMTAZ; the others get only
          ' their keys and IDX.
          BV_AMTAZIDBER_Row(index, True).AMTAZ = value
        End Set
      End Property

      ''' <summary>
      ''' Uses the same child row as AMTAZEl at the same index. Setting AMTAZDTEl(1) after
      ''' AMTAZEl(1) fills a second column of one row and does not add another row.
      ''' </summary>
      Public Property AMTAZDTEl(index As Integer) As String
        Get
          Dim row As BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow = BV_AMTAZIDBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.AMTAZDT
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_AMTAZIDBER_Row(index, True).AMTAZDT = value
        End Set
      End Property

      ''' <summary>
      ''' Same lookup-or-grow logic as BV_AMTAZIDBER_Row, applied to the BV_BENLNDBER child table.
      ''' BENLNDEl, BENABKOMMEl, BENSTATEl and BEMEl all share the row it returns for a given index.
      ''' </summary>
      Public ReadOnly Property BV_BENLNDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow
        Get
          Dim row As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow
          Dim table As BV_BENLNDBERView.BV_BENLNDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_BENLNDBER"), BV_BENLNDBERView.BV_BENLNDBERTable)
          ' Children are matched by REFPKEY equal to this row's PKEY. A child whose REFPKEY is set
          ' to another key is not counted here.
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
          If rows.Count > rowIndex Then
            row = DirectCast(rows(rowIndex), BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow)
          ElseIf ensureRow Then
            ' Grows the child list until position rowIndex exists. If Count already equals
            ' rowIndex, exactly one row is added.
            Do
              row = DirectCast(table.NewRow(), BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              ' Records the position (0, 1, 2, ...) the row takes within this row's BV_BENLNDBER
              ' children.
              row.IDX = rows.Count
              table.AddRow(row)
            Loop While rows.Count <= rowIndex
          Else
            row = Nothing
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' Every BV_BENLNDBER child of this row, in the order the REFPKEY index returns them. This
      ''' property never adds rows.
      ''' </summary>
      Public ReadOnly Property BV_BENLNDBER_Rows As IEnumerable(Of BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow)
        Get
          Dim table As BV_BENLNDBERView.BV_BENLNDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_BENLNDBER"), BV_BENLNDBERView.BV_BENLNDBERTable)
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow)()
        End Get
      End Property

      ''' <summary>
      ''' Reads or writes BENLND on the child at the index; a read past the end gives Nothing.
      ''' </summary>
      Public Property BENLNDEl(index As Integer) As String
        Get
          Dim row As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow = BV_BENLNDBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.BENLND
          End If
          Return Nothing
        End Get
        Set(value As String)
          ' The write goes through ensureRow True, so setting a high index first creates the
          ' lower-positioned children.
          BV_BENLNDBER_Row(index, True).BENLND = value
        End Set
      End Property

      ''' <summary>
      ''' BENABKOMM column of the same BV_BENLNDBER child that BENLNDEl uses at this index.
      ''' </summary>
      Public Property BENABKOMMEl(index As Integer) As String
        Get
          Dim row As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow = BV_BENLNDBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.BENABKOMM
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_BENLNDBER_Row(index, True).BENABKOMM = value
        End Set
      End Property

      ''' <summary>
      ''' BENSTAT column of the shared BV_BENLNDBER child at this index.
      ''' </summary>
      Public Property BENSTATEl(index As Integer) As String
        Get
          Dim row As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow = BV_BENLNDBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.BENSTAT
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_BENLNDBER_Row(index, True).BENSTAT = value
        End Set
      End Property

      ''' <summary>
      ''' BEM column of the shared BV_BENLNDBER child; the getter never creates a row.
      ''' </summary>
      Public Property BEMEl(index As Integer) As String
        Get
          Dim row As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow = BV_BENLNDBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.BEM
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_BENLNDBER_Row(index, True).BEM = value
        End Set
      End Property

      ''' <summary>
      ''' Lookup-or-grow for the BV_VARFLDIDBER child table, following the same steps as the other
      ''' _Row properties. Its only El consumer is VARFLDEl.
      ''' </summary>
      Public ReadOnly Property BV_VARFLDIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow
        Get
          Dim row As BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow
          Dim table As BV_VARFLDIDBERView.BV_VARFLDIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_VARFLDIDBER"), BV_VARFLDIDBERView.BV_VARFLDIDBERTable)
          ' Selects the BV_VARFLDIDBER rows whose REFPKEY equals this row's PKEY.
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
          If rows.Count > rowIndex Then
            row = DirectCast(rows(rowIndex), BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)
          ElseIf ensureRow Then
            ' Appends children with new Guid keys and consecutive IDX values until position
            ' rowIndex exists.
            Do
              row = DirectCast(table.NewRow(), BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              row.IDX = rows.Count
              table.AddRow(row)
            Loop While rows.Count <= rowIndex
          Else
            row = Nothing
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' Every BV_VARFLDIDBER child of this row; it may be empty and never creates rows.
      ''' </summary>
      Public ReadOnly Property BV_VARFLDIDBER_Rows As IEnumerable(Of BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)
        Get
          Dim table As BV_VARFLDIDBERView.BV_VARFLDIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_VARFLDIDBER"), BV_VARFLDIDBERView.BV_VARFLDIDBERTable)
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)()
        End Get
      End Property

      ''' <summary>
      ''' VARFLD of the child at the index. A getter past the end returns Nothing, and the setter
      ''' creates the missing rows.
      ''' </summary>
      Public Property VARFLDEl(index As Integer) As String
        Get
          Dim row As BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow = BV_VARFLDIDBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.VARFLD
          End If
          Return Nothing
        End Get
        Set(value As String)
          ' After a write to index 2 on an empty child list, BV_VARFLDIDBER_Rows yields three
          ' rows.
          BV_VARFLDIDBER_Row(index, True).VARFLD = value
        End Set
      End Property

      ''' <summary>
      ''' Lookup-or-grow for the BV_BDMERKIDBER child table. BDMERKEl, BDMERKDTEl and BDMERKPERSEl
      ''' share the row it returns for each index.
      ''' </summary>
      Public ReadOnly Property BV_BDMERKIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
        Get
          Dim row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
          Dim table As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_BDMERKIDBER"), BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
          ' The child set is keyed by this row's PKEY, so changing PKEY afterwards would leave
          ' existing children unmatched by this lookup.
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
          If rows.Count > rowIndex Then
            row = DirectCast(rows(rowIndex), BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
          ElseIf ensureRow Then
            ' Each pass adds one child, and the loop stops once rows.Count exceeds rowIndex.
            Do
              row = DirectCast(table.NewRow(), BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              row.IDX = rows.Count
              table.AddRow(row)
            Loop While rows.Count <= rowIndex
          Else
            row = Nothing
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' Enumerates the BV_BDMERKIDBER children through the REFPKEY index without adding any.
      ''' </summary>
      Public ReadOnly Property BV_BDMERKIDBER_Rows As IEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
        Get
          Dim table As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_BDMERKIDBER"), BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)()
        End Get
      End Property

      ''' <summary>
      ''' BDMERK column of the child at the index, or Nothing when no child exists there.
      ''' </summary>
      Public Property BDMERKEl(index As Integer) As String
        Get
          Dim row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = BV_BDMERKIDBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.BDMERK
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_BDMERKIDBER_Row(index, True).BDMERK = value
        End Set
      End Property

      ''' <summary>
      ''' BDMERKDT column of the same BV_BDMERKIDBER child that BDMERKEl uses.
      ''' </summary>
      Public Property BDMERKDTEl(index As Integer) As String
        Get
          Dim row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = BV_BDMERKIDBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.BDMERKDT
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_BDMERKIDBER_Row(index, True).BDMERKDT = value
        End Set
      End Property

      ''' <summary>
      ''' BDMERKPERS column of the same shared child. Writing it at an index beyond the end creates
      ''' the intermediate rows.
      ''' </summary>
      Public Property BDMERKPERSEl(index As Integer) As String
        Get
          Dim row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = BV_BDMERKIDBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.BDMERKPERS
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_BDMERKIDBER_Row(index, True).BDMERKPERS = value
        End Set
      End Property

      ''' <summary>
      ''' Lookup-or-grow for the BV_ADRSBER child table. Nine El properties below read and write
      ''' columns of the single row it returns per index.
      ''' </summary>
      Public ReadOnly Property BV_ADRSBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow
        Get
          Dim row As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow
          Dim table As BV_ADRSBERView.BV_ADRSBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_ADRSBER"), BV_ADRSBERView.BV_ADRSBERTable)
          ' Finds the children whose REFPKEY equals this row's PKEY, through the index on REFPKEY.
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
          If rows.Count > rowIndex Then
            row = DirectCast(rows(rowIndex), BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow)
          ElseIf ensureRow Then
            ' Fills any gap up to rowIndex. Example: with 1 child and rowIndex 2, it adds rows
            ' with IDX 1 and 2.
            Do
              row = DirectCast(table.NewRow(), BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              row.IDX = rows.Count
              table.AddRow(row)
            Loop While rows.Count <= rowIndex
          Else
            row = Nothing
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' All BV_ADRSBER children of this row; reading it never creates rows.
      ''' </summary>
      Public ReadOnly Property BV_ADRSBER_Rows As IEnumerable(Of BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow)
        Get
          Dim table As BV_ADRSBERView.BV_ADRSBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_ADRSBER"), BV_ADRSBERView.BV_ADRSBERTable)
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow)()
        End Get
      End Property

      ''' <summary>
      ''' ADRS of the child at the index; Nothing if that position does not exist.
      ''' </summary>
      Public Property ADRSEl(index As Integer) As String
        Get
          Dim row As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = BV_ADRSBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.ADRS
          End If
          Return Nothing
        End Get
        Set(value As String)
          ' Writing through ensureRow True creates the child at this index (and any before it) if
          ' missing.
          BV_ADRSBER_Row(index, True).ADRS = value
        End Set
      End Property

      ''' <summary>
      ''' ADRSFKT column of the BV_ADRSBER child shared with ADRSEl at this index.
      ''' </summary>
      Public Property ADRSFKTEl(index As Integer) As String
        Get
          Dim row As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = BV_ADRSBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.ADRSFKT
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_ADRSBER_Row(index, True).ADRSFKT = value
        End Set
      End Property

      ''' <summary>
      ''' ADRSSZ column of the shared BV_ADRSBER child.
      ''' </summary>
      Public Property ADRSSZEl(index As Integer) As String
        Get
          Dim row As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = BV_ADRSBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.ADRSSZ
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_ADRSBER_Row(index, True).ADRSSZ = value
        End Set
      End Property

      ''' <summary>
      ''' ADRSRA column of the shared BV_ADRSBER child.
      ''' </summary>
      Public Property ADRSRAEl(index As Integer) As String
        Get
          Dim row As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = BV_ADRSBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.ADRSRA
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_ADRSBER_Row(index, True).ADRSRA = value
        End Set
      End Property

      ''' <summary>
      ''' ADRSANG column of the shared BV_ADRSBER child.
      ''' </summary>
      Public Property ADRSANGEl(index As Integer) As String
        Get
          Dim row As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = BV_ADRSBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.ADRSANG
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_ADRSBER_Row(index, True).ADRSANG = value
        End Set
      End Property

      ''' <summary>
      ''' ADRSAP column of the shared BV_ADRSBER child.
      ''' </summary>
      Public Property ADRSAPEl(index As Integer) As String
        Get
          Dim row As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = BV_ADRSBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.ADRSAP
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_ADRSBER_Row(index, True).ADRSAP = value
        End Set
      End Property

      ''' <summary>
      ''' ADRSPOSTART column of the shared BV_ADRSBER child.
      ''' </summary>
      Public Property ADRSPOSTARTEl(index As Integer) As String
        Get
          Dim row As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = BV_ADRSBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.ADRSPOSTART
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_ADRSBER_Row(index, True).ADRSPOSTART = value
        End Set
      End Property

      ''' <summary>
      ''' ADRSIDPA column of the shared BV_ADRSBER child.
      ''' </summary>
      Public Property ADRSIDPAEl(index As Integer) As String
        Get
          Dim row As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = BV_ADRSBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.ADRSIDPA
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_ADRSBER_Row(index, True).ADRSIDPA = value
        End Set
      End Property

      ''' <summary>
      ''' RT_ADRSKRZNAMEIDS column of the shared BV_ADRSBER child. It follows the same
      ''' read-gives-Nothing, write-creates-rows rule as the other El properties.
      ''' </summary>
      Public Property RT_ADRSKRZNAMEIDSEl(index As Integer) As String
        Get
          Dim row As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = BV_ADRSBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.RT_ADRSKRZNAMEIDS
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_ADRSBER_Row(index, True).RT_ADRSKRZNAMEIDS = value
        End Set
      End Property

      ''' <summary>
      ''' Lookup-or-grow for the BV_CMERKIDBER child table, used by CMERKEl and CMERKDTEl.
      ''' </summary>
      Public ReadOnly Property BV_CMERKIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow
        Get
          Dim row As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow
          Dim table As BV_CMERKIDBERView.BV_CMERKIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_CMERKIDBER"), BV_CMERKIDBERView.BV_CMERKIDBERTable)
          ' Matches BV_CMERKIDBER rows on REFPKEY equal to this row's PKEY.
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
          If rows.Count > rowIndex Then
            row = DirectCast(rows(rowIndex), BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
          ElseIf ensureRow Then
            ' Appends children until position rowIndex exists, and returns the last row added.
            Do
              row = DirectCast(table.NewRow(), BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              row.IDX = rows.Count
              table.AddRow(row)
            Loop While rows.Count <= rowIndex
          Else
            row = Nothing
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' Every BV_CMERKIDBER child of this row, with no rows created.
      ''' </summary>
      Public ReadOnly Property BV_CMERKIDBER_Rows As IEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
        Get
          Dim table As BV_CMERKIDBERView.BV_CMERKIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_CMERKIDBER"), BV_CMERKIDBERView.BV_CMERKIDBERTable)
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)()
        End Get
      End Property

      ''' <summary>
      ''' CMERK column of the child at the index, or Nothing when absent.
      ''' </summary>
      Public Property CMERKEl(index As Integer) As String
        Get
          Dim row As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow = BV_CMERKIDBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.CMERK
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_CMERKIDBER_Row(index, True).CMERK = value
        End Set
      End Property

      ''' <summary>
      ''' CMERKDT column of the BV_CMERKIDBER child shared with CMERKEl at this index.
      ''' </summary>
      Public Property CMERKDTEl(index As Integer) As String
        Get
          Dim row As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow = BV_CMERKIDBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.CMERKDT
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_CMERKIDBER_Row(index, True).CMERKDT = value
        End Set
      End Property

      ''' <summary>
      ''' Lookup-or-grow for the BV_ERFBER child table. Eight El properties (ERFEl through
      ''' ERFBETEILEl) share the row it returns for each index.
      ''' </summary>
      Public ReadOnly Property BV_ERFBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow
        Get
          Dim row As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow
          Dim table As BV_ERFBERView.BV_ERFBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_ERFBER"), BV_ERFBERView.BV_ERFBERTable)
          ' The children are the BV_ERFBER rows whose REFPKEY equals this row's PKEY.
          Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
          If rows.Count > rowIndex Then
            row = DirectCast(rows(rowIndex), BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow)
          ElseIf ensureRow Then
            ' Adds child rows until rows.Count is larger than rowIndex.
            Do
              row = DirectCast(table.NewRow(), BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              ' The new row takes the next free position, so IDX matches where it lands in this
              ' row's children.
              row.IDX = rows.Count
              table.AddRow(row)
            Loop While rows.Count <= rowIndex
          Else
            row = Nothing
          End If
          Return row
        End Get
      End Property

      ''' <summary>
      ''' Enumerates this row's BV_ERFBER children and never adds rows.
      ''' </summary>
      Public ReadOnly Property BV_ERFBER_Rows As IEnumerable(Of BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow)
        Get
          Dim table As BV_ERFBERView.BV_ERFBERTable = DirectCast(MyBase.GetSafeChildTableProperties("BV_ERFBER"), BV_ERFBERView.BV_ERFBERTable)
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow)()
        End Get
      End Property

      ''' <summary>
      ''' ERF column of the child at the index, or Nothing past the end.
      ''' </summary>
      Public Property ERFEl(index As Integer) As String
        Get
          Dim row As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow = BV_ERFBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.ERF
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_ERFBER_Row(index, True).ERF = value
        End Set
      End Property

      ''' <summary>
      ''' ERFVIELZW1 column of the BV_ERFBER child shared with ERFEl.
      ''' </summary>
      Public Property ERFVIELZW1El(index As Integer) As String
        Get
          Dim row As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow = BV_ERFBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.ERFVIELZW1
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_ERFBER_Row(index, True).ERFVIELZW1 = value
        End Set
      End Property

      ''' <summary>
      ''' ERFVIELZW2 column of the same shared child.
      ''' </summary>
      Public Property ERFVIELZW2El(index As Integer) As String
        Get
          Dim row As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow = BV_ERFBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.ERFVIELZW2
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_ERFBER_Row(index, True).ERFVIELZW2 = value
        End Set
      End Property

      ''' <summary>
      ''' ANTFAK1 column of the shared BV_ERFBER child.
      ''' </summary>
      Public Property ANTFAK1El(index As Integer) As String
        Get
          Dim row As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow = BV_ERFBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.ANTFAK1
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_ERFBER_Row(index, True).ANTFAK1 = value
        End Set
      End Property

      ''' <summary>
      ''' ANTFAK2 column of the shared BV_ERFBER child.
      ''' </summary>
      Public Property ANTFAK2El(index As Integer) As String
        Get
          Dim row As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow = BV_ERFBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.ANTFAK2
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_ERFBER_Row(index, True).ANTFAK2 = value
        End Set
      End Property

      ''' <summary>
      ''' ANTFAK3 column of the shared BV_ERFBER child.
      ''' </summary>
      Public Property ANTFAK3El(index As Integer) As String
        Get
          Dim row As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow = BV_ERFBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.ANTFAK3
          End If
          Return Nothing
        End Get
        Set(value As String)
          BV_ERFBER_Row(index, True).ANTFAK3 = value
        End Set
      End Property

      ''' <summary>
      ''' Reading never creates BV_ERFBER rows: past the end it gives Nothing. Writing creates the
      ''' missing rows up to index.
      ''' </summary>
      Public Property ERFBETEILEl(index As Integer) As String
        Get
          ' Passing False keeps the read side-effect free: the child count is the same before and
          ' after the get.
          Dim row As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow = BV_ERFBER_Row(index, False)
          If row IsNot Nothing Then
            Return row.ERFBETEIL
          End If
          Return Nothing
        End Get
        Set
          ' The Set has no parameter list, so value is Visual Basic's implicit String parameter.
          ' The bracketed name refers to the same BV_ERFBER_Row property used above.
          Me.[BV_ERFBER_Row](index, True).ERFBETEIL = value
        End Set
      End Property
    End Class
  End Class

End Class
End Namespace
