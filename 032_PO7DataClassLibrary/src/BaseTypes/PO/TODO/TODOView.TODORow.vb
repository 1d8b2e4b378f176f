Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports StringHlp

Namespace BaseTypes.PO.TODO

  Partial Public Class TODOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class TODOTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Partial Public Class TODORow
        Inherits ObroFen.Data.ModelRow

        Public Property AKTSTATBEM As String
          Get
            Return [Get](Of String)(CType(_container, TODOTable).AKTSTATBEMColumn)
          End Get
          Set(value As String)
            ' Writes go straight through [Set] with no equality check, unlike the lookup setters
            ' further down, which compare with VALUEDB before writing anything.
            [Set](Of String)(CType(_container, TODOTable).AKTSTATBEMColumn, value)
          End Set
        End Property

        Public Property AUFWANDBEM As String
          Get
            ' Plain column on this row, read and written directly without a lookup row.
            Return [Get](Of String)(CType(_container, TODOTable).AUFWANDBEMColumn)
          End Get
          Set(value As String)
            ' Same cast of _container as in the getter. The value, including Nothing, is passed to
            ' [Set] unchanged.
            [Set](Of String)(CType(_container, TODOTable).AUFWANDBEMColumn, value)
          End Set
        End Property

        Default Public ReadOnly Property TODOST05_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As TODOST05View.TODOST05Table.TODOST05Row
          Get
            Const CHILD_TABLE_NAME = "TODOST05"

            ' Left unassigned on the Return Nothing path. Both other paths set it before the final
            ' Return.
            Dim rowResult As TODOST05View.TODOST05Table.TODOST05Row

            ' The name picks the child table, and the result is used as the declared table type,
            ' so both must refer to the same table.
            Dim _tab As TODOST05View.TODOST05Table = GetSafeChildTableProperties(CHILD_TABLE_NAME)

            ' Children are matched by REFPKEY equal to this row's PKEY.
            Dim _index As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            ' Without ensureRow, an index past the end returns Nothing and adds no rows.
            If _index.Count > rowIndex Then
              ' A negative rowIndex also lands here, because Count is never below zero. What the
              ' collection then does with that position is decided by ModelRowCollection.
              rowResult = _index(rowIndex)
            ElseIf ensureRow Then
              ' Rows are appended one at a time until the list reaches rowIndex, so any gap is
              ' filled with empty rows. Example: with two rows present and rowIndex 4, three rows
              ' with IDX 2, 3 and 4 are added, and the last one is returned. The loop ends only
              ' because _index grows with each AddRow.
              Do
                ' The keys are filled in before AddRow, so the row already carries this row's PKEY
                ' as REFPKEY when the table receives it. The loop test depends on AddRow putting
                ' the row into _index.
                rowResult = _tab.NewRow
                ' The "N" format gives 32 hex digits without hyphens.
                rowResult.PKEY = System.Guid.NewGuid.ToString("N")
                ' REFPKEY is copied from PKEY at creation, so a child made before PKEY changes
                ' keeps the old key and drops out of this list.
                rowResult.REFPKEY = Me.PKEY
                ' IDX comes from the count before AddRow, so it equals the position the new row
                ' takes in the list.
                rowResult.IDX = _index.Count
                ' After AddRow, the same _index object is read again by Loop Until. No new lookup
                ' through GetIndex is made between passes.
                _tab.AddRow(rowResult)
              Loop Until _index.Count > rowIndex
            Else
              ' Callers that do not pass ensureRow must check for Nothing. This path never adds
              ' rows.
              Return Nothing
            End If

            ' On the ensureRow path, this is the last row added, and its IDX equals rowIndex.
            Return rowResult
          End Get
        End Property

        Public ReadOnly Property TODOST05_Rows As IEnumerable(Of TODOST05View.TODOST05Table.TODOST05Row)
          Get
            Const CHILD_TABLE_NAME = "TODOST05"
            Dim _tab As TODOST05View.TODOST05Table = GetSafeChildTableProperties(CHILD_TABLE_NAME)
            ' The lookup key is the current PKEY, so children whose REFPKEY still holds an earlier
            ' PKEY are not listed.
            Return _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of TODOST05View.TODOST05Table.TODOST05Row)
          End Get
        End Property

        Public ReadOnly Property TODOST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As TODOST01View.TODOST01Table.TODOST01Row
          Get
            Const CHILD_TABLE_NAME = "TODOST01"

            Dim rowResult As TODOST01View.TODOST01Table.TODOST01Row

            Dim _tab As TODOST01View.TODOST01Table = GetSafeChildTableProperties(CHILD_TABLE_NAME)

            Dim _index As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            If _index.Count > rowIndex Then
              rowResult = _index(rowIndex)
            ElseIf ensureRow Then
              Do
                rowResult = _tab.NewRow
                rowResult.PKEY = System.Guid.NewGuid.ToString("N")
                rowResult.REFPKEY = Me.PKEY
                ' Each pass reads the Count that grew in the pass before, so the rows added in one
                ' call get consecutive IDX values starting at the old Count.
                rowResult.IDX = _index.Count
                _tab.AddRow(rowResult)
              Loop Until _index.Count > rowIndex
            Else
              Return Nothing
            End If

            Return rowResult
          End Get
        End Property

        Public ReadOnly Property TODOST01_Rows As IEnumerable(Of TODOST01View.TODOST01Table.TODOST01Row)
          Get
            Const CHILD_TABLE_NAME = "TODOST01"
            Dim _tab As TODOST01View.TODOST01Table = GetSafeChildTableProperties(CHILD_TABLE_NAME)
            Return _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of TODOST01View.TODOST01Table.TODOST01Row)
          End Get
        End Property

        Public ReadOnly Property TODOST04_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As TODOST04View.TODOST04Table.TODOST04Row
          Get
            Const CHILD_TABLE_NAME = "TODOST04"

            Dim rowResult As TODOST04View.TODOST04Table.TODOST04Row

            Dim _tab As TODOST04View.TODOST04Table = GetSafeChildTableProperties(CHILD_TABLE_NAME)

            Dim _index As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            ' Example: with three rows present and rowIndex 3, Count equals rowIndex. The test
            ' fails, and with ensureRow True exactly one row with IDX 3 is added.
            If _index.Count > rowIndex Then
              rowResult = _index(rowIndex)
            ElseIf ensureRow Then
              Do
                rowResult = _tab.NewRow
                ' A new GUID is drawn for each pass, so the gap rows added in a single call all
                ' get different PKEY values.
                rowResult.PKEY = System.Guid.NewGuid.ToString("N")
                rowResult.REFPKEY = Me.PKEY
                rowResult.IDX = _index.Count
                _tab.AddRow(rowResult)
              Loop Until _index.Count > rowIndex
            Else
              Return Nothing
            End If

            Return rowResult
          End Get
        End Property

        Public ReadOnly Property TODOST04_Rows As IEnumerable(Of TODOST04View.TODOST04Table.TODOST04Row)
          Get
            Const CHILD_TABLE_NAME = "TODOST04"
            Dim _tab As TODOST04View.TODOST04Table = GetSafeChildTableProperties(CHILD_TABLE_NAME)
            Return _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of TODOST04View.TODOST04Table.TODOST04Row)
          End Get
        End Property

        Public ReadOnly Property TODOST06_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As TODOST06View.TODOST06Table.TODOST06Row
          Get
            Const CHILD_TABLE_NAME = "TODOST06"

            Dim rowResult As TODOST06View.TODOST06Table.TODOST06Row

            Dim _tab As TODOST06View.TODOST06Table = GetSafeChildTableProperties(CHILD_TABLE_NAME)

            ' The index is keyed on REFPKEYColumn, and Rows(Me.PKEY) takes the entries whose
            ' REFPKEY matches this parent.
            Dim _index As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            If _index.Count > rowIndex Then
              rowResult = _index(rowIndex)
            ElseIf ensureRow Then
              Do
                rowResult = _tab.NewRow
                rowResult.PKEY = System.Guid.NewGuid.ToString("N")
                rowResult.REFPKEY = Me.PKEY
                rowResult.IDX = _index.Count
                ' With ensureRow True, a large rowIndex adds many rows in one call. For example,
                ' rowIndex 9 on an empty list adds ten rows with IDX 0 to 9.
                _tab.AddRow(rowResult)
              Loop Until _index.Count > rowIndex
            Else
              Return Nothing
            End If

            Return rowResult
          End Get
        End Property

        Public ReadOnly Property TODOST06_Rows As IEnumerable(Of TODOST06View.TODOST06Table.TODOST06Row)
          Get
            Const CHILD_TABLE_NAME = "TODOST06"
            Dim _tab As TODOST06View.TODOST06Table = GetSafeChildTableProperties(CHILD_TABLE_NAME)
            Return _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of TODOST06View.TODOST06Table.TODOST06Row)
          End Get
        End Property

        Public ReadOnly Property TODOST03_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As TODOST03View.TODOST03Table.TODOST03Row
          Get
            Const CHILD_TABLE_NAME = "TODOST03"

            Dim rowResult As TODOST03View.TODOST03Table.TODOST03Row

            Dim _tab As TODOST03View.TODOST03Table = GetSafeChildTableProperties(CHILD_TABLE_NAME)

            Dim _index As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            ' Returning an existing row never changes its IDX, even if the IDX values in the list
            ' no longer match the positions.
            If _index.Count > rowIndex Then
              rowResult = _index(rowIndex)
            ElseIf ensureRow Then
              Do
                rowResult = _tab.NewRow
                rowResult.PKEY = System.Guid.NewGuid.ToString("N")
                rowResult.REFPKEY = Me.PKEY
                rowResult.IDX = _index.Count
                _tab.AddRow(rowResult)
              Loop Until _index.Count > rowIndex
            Else
              Return Nothing
            End If

            Return rowResult
          End Get
        End Property

        Public ReadOnly Property TODOST03_Rows As IEnumerable(Of TODOST03View.TODOST03Table.TODOST03Row)
          Get
            Const CHILD_TABLE_NAME = "TODOST03"
            Dim _tab As TODOST03View.TODOST03Table = GetSafeChildTableProperties(CHILD_TABLE_NAME)
            Return _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of TODOST03View.TODOST03Table.TODOST03Row)
          End Get
        End Property

        Public ReadOnly Property TODOST07_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As TODOST07View.TODOST07Table.TODOST07Row
          Get
            Const CHILD_TABLE_NAME = "TODOST07"

            Dim rowResult As TODOST07View.TODOST07Table.TODOST07Row

            Dim _tab As TODOST07View.TODOST07Table = GetSafeChildTableProperties(CHILD_TABLE_NAME)

            Dim _index As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            If _index.Count > rowIndex Then
              rowResult = _index(rowIndex)
            ElseIf ensureRow Then
              Do
                rowResult = _tab.NewRow
                rowResult.PKEY = System.Guid.NewGuid.ToString("N")
                rowResult.REFPKEY = Me.PKEY
                rowResult.IDX = _index.Count
                _tab.AddRow(rowResult)
              Loop Until _index.Count > rowIndex
            Else
              Return Nothing
            End If

            Return rowResult
          End Get
        End Property

        Public ReadOnly Property TODOST07_Rows As IEnumerable(Of TODOST07View.TODOST07Table.TODOST07Row)
          Get
            Const CHILD_TABLE_NAME = "TODOST07"
            Dim _tab As TODOST07View.TODOST07Table = GetSafeChildTableProperties(CHILD_TABLE_NAME)
            Return _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of TODOST07View.TODOST07Table.TODOST07Row)
          End Get
        End Property

        Public ReadOnly Property TODOST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As TODOST02View.TODOST02Table.TODOST02Row
          Get
            Const CHILD_TABLE_NAME = "TODOST02"

            Dim rowResult As TODOST02View.TODOST02Table.TODOST02Row

            Dim _tab As TODOST02View.TODOST02Table = GetSafeChildTableProperties(CHILD_TABLE_NAME)

            Dim _index As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            If _index.Count > rowIndex Then
              rowResult = _index(rowIndex)
            ElseIf ensureRow Then
              Do
                rowResult = _tab.NewRow
                rowResult.PKEY = System.Guid.NewGuid.ToString("N")
                rowResult.REFPKEY = Me.PKEY
                rowResult.IDX = _index.Count
                _tab.AddRow(rowResult)
              Loop Until _index.Count > rowIndex
            Else
              Return Nothing
            End If

            Return rowResult
          End Get
        End Property

        ''' <summary>
        ''' Listing only; rows are never created from here.
        ''' </summary>
        Public ReadOnly Property TODOST02_Rows As IEnumerable(Of TODOST02View.TODOST02Table.TODOST02Row)
          Get
            Const CHILD_TABLE_NAME = "TODOST02"
            Dim _tab As TODOST02View.TODOST02Table = GetSafeChildTableProperties(CHILD_TABLE_NAME)
            Return _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of TODOST02View.TODOST02Table.TODOST02Row)
          End Get
        End Property

        ''' <summary>
        ''' Holds the single lookup row for the author. A row is added whenever none exists, so even
        ''' reading Author or Author_DESC changes the child table.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            ' The lookup row lives in the USERDATZUIDBER child table and is linked to this row
            ' only through REFPKEY.
            Const CHILD_TABLE_NAME = "USERDATZUIDBER"
            Dim _tab As USERDATZUIDBERTable = GetSafeChildTableProperties(CHILD_TABLE_NAME)
            Dim _index As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            ' Unlike the positional accessors, there is no rowIndex or ensureRow parameter.
            ' Creation on a miss is unconditional.
            Dim rowResult As USERDATZUIDBERTable.USERDATZUIDBERRow
            ' Only the first row for this PKEY is used, and any further rows are ignored.
            If _index.Count <> 0 Then
              rowResult = _index(0)
            Else
              rowResult = _tab.NewRow
              rowResult.PKEY = System.Guid.NewGuid.ToString("N")
              rowResult.REFPKEY = Me.PKEY
              ' No IDX is set, because only the row at position 0 is ever read for a lookup.
              _tab.AddRow(rowResult)
            End If

            Return rowResult
          End Get
        End Property

        ''' <summary>
        ''' The key is kept in VALUEDB of the lookup row, and the readable text in VALUE, which
        ''' Author_DESC returns.
        ''' </summary>
        Public Property Author As String
          Get
            Dim childRow As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
            Return childRow.VALUEDB
          End Get
          Set(value As String)
            ' The setter also creates the lookup row when it is missing, then compares the new
            ' value with that row's VALUEDB.
            Dim childRow As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row

            ' Nothing is written when the value is unchanged, so a VALUE filled elsewhere is kept.
            If Not CommonFunctions.Compare.String(childRow.VALUEDB, value) Then
              childRow.VALUEDB = value
              ' VALUE gets the raw value too, so Author_DESC returns the key itself until
              ' something else fills VALUE.
              childRow.VALUE = value
            End If
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE, which can differ from Author once code outside this property fills VALUE.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Dim childRow As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
            Return childRow.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same rule as USERDATZUIDBER_Row: reading creates the row when it is missing.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Const CHILD_TABLE_NAME = "USERDATAENIDBER"
            Dim _tab As USERDATAENIDBERTable = GetSafeChildTableProperties(CHILD_TABLE_NAME)
            Dim _index As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim rowResult As USERDATAENIDBERTable.USERDATAENIDBERRow
            If _index.Count <> 0 Then
              rowResult = _index(0)
            Else
              rowResult = _tab.NewRow
              rowResult.PKEY = System.Guid.NewGuid.ToString("N")
              rowResult.REFPKEY = Me.PKEY
              _tab.AddRow(rowResult)
            End If

            Return rowResult
          End Get
        End Property

        ''' <summary>
        ''' Same VALUEDB and VALUE pair as Author, but stored on the USERDATAENIDBER lookup row.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Dim childRow As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
            Return childRow.VALUEDB
          End Get
          Set(value As String)
            Dim childRow As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row

            ' An unchanged value leaves VALUE as it is.
            If Not CommonFunctions.Compare.String(childRow.VALUEDB, value) Then
              ' Example: changing LastModifiedBy from "A" to "B" writes "B" to both VALUEDB and
              ' VALUE. Setting "B" again writes nothing.
              childRow.VALUEDB = value
              childRow.VALUE = value
            End If
          End Set
        End Property

        ''' <summary>
        ''' Reading this also adds the USERDATAENIDBER row when none exists, through
        ''' USERDATAENIDBER_Row.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Dim childRow As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
            Return childRow.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Reading creates the PRIORITAET row when it is missing.
        ''' </summary>
        Public ReadOnly Property PRIORITAET_Row As PRIORITAETTable.PRIORITAETRow
          Get
            Const CHILD_TABLE_NAME = "PRIORITAET"
            Dim _tab As PRIORITAETTable = GetSafeChildTableProperties(CHILD_TABLE_NAME)
            Dim _index As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim rowResult As PRIORITAETTable.PRIORITAETRow
            If _index.Count <> 0 Then
              rowResult = _index(0)
            Else
              rowResult = _tab.NewRow
              rowResult.PKEY = System.Guid.NewGuid.ToString("N")
              rowResult.REFPKEY = Me.PKEY
              _tab.AddRow(rowResult)
            End If

            Return rowResult
          End Get
        End Property

        ''' <summary>
        ''' Unlike Author, a change here also clears VALUE1 on the lookup row.
        ''' </summary>
        Public Property PRIORITAET As String
          Get
            Dim childRow As PRIORITAETTable.PRIORITAETRow = PRIORITAET_Row
            Return childRow.VALUEDB
          End Get
          Set(value As String)
            ' Fetching the row first means that setting PRIORITAET on a parent with no PRIORITAET
            ' row adds one, then compares with its VALUEDB.
            Dim childRow As PRIORITAETTable.PRIORITAETRow = PRIORITAET_Row

            ' Only a changed value resets the row.
            If Not CommonFunctions.Compare.String(childRow.VALUEDB, value) Then
              childRow.VALUEDB = value
              childRow.VALUE = value
              ' VALUE1 is cleared so nothing from the previous priority stays with the new one.
              childRow.VALUE1 = Nothing
            End If
          End Set
        End Property

        ''' <summary>
        ''' Right after a change, this returns the raw key, because the setter copies the value into
        ''' VALUE.
        ''' </summary>
        Public ReadOnly Property PRIORITAET_DESC As String
          Get
            Dim childRow As PRIORITAETTable.PRIORITAETRow = PRIORITAET_Row
            Return childRow.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Reading creates the KATEG row when it is missing.
        ''' </summary>
        Public ReadOnly Property KATEG_Row As KATEGTable.KATEGRow
          Get
            Const CHILD_TABLE_NAME = "KATEG"
            Dim _tab As KATEGTable = GetSafeChildTableProperties(CHILD_TABLE_NAME)
            Dim _index As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim rowResult As KATEGTable.KATEGRow
            If _index.Count <> 0 Then
              rowResult = _index(0)
            Else
              rowResult = _tab.NewRow
              rowResult.PKEY = System.Guid.NewGuid.ToString("N")
              rowResult.REFPKEY = Me.PKEY
              _tab.AddRow(rowResult)
            End If

            Return rowResult
          End Get
        End Property

        ''' <summary>
        ''' The KATEG lookup row carries five extra columns, VALUE1 to VALUE5, all tied to the
        ''' current key.
        ''' </summary>
        Public Property KATEG As String
          Get
            Dim childRow As KATEGTable.KATEGRow = KATEG_Row
            Return childRow.VALUEDB
          End Get
          Set(value As String)
            Dim childRow As KATEGTable.KATEGRow = KATEG_Row

            If Not CommonFunctions.Compare.String(childRow.VALUEDB, value) Then
              ' Example: changing KATEG to a new value sets VALUEDB and VALUE to it and leaves
              ' VALUE1 to VALUE5 as Nothing until something fills them again.
              childRow.VALUEDB = value
              childRow.VALUE = value
              ' VALUE1 to VALUE5 are cleared so no data of the previous category stays with the
              ' new one.
              childRow.VALUE1 = Nothing
              childRow.VALUE2 = Nothing
              childRow.VALUE3 = Nothing
              childRow.VALUE4 = Nothing
              childRow.VALUE5 = Nothing
            End If
          End Set
        End Property

        ''' <summary>
        ''' Reading KATEG_DESC creates the KATEG row when it is missing, just as reading KATEG does.
        ''' </summary>
        Public ReadOnly Property KATEG_DESC As String
          Get
            Dim childRow As KATEGTable.KATEGRow = KATEG_Row
            Return childRow.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Reading creates the AKTSTATUSUSER row when it is missing.
        ''' </summary>
        Public ReadOnly Property AKTSTATUSUSER_Row As AKTSTATUSUSERTable.AKTSTATUSUSERRow
          Get
            Const CHILD_TABLE_NAME = "AKTSTATUSUSER"
            Dim _tab As AKTSTATUSUSERTable = GetSafeChildTableProperties(CHILD_TABLE_NAME)
            Dim _index As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim rowResult As AKTSTATUSUSERTable.AKTSTATUSUSERRow
            If _index.Count <> 0 Then
              rowResult = _index(0)
            Else
              rowResult = _tab.NewRow
              rowResult.PKEY = System.Guid.NewGuid.ToString("N")
              rowResult.REFPKEY = Me.PKEY
              _tab.AddRow(rowResult)
            End If

            Return rowResult
          End Get
        End Property

        ''' <summary>
        ''' Same key and description pair as the other lookups, with three extra columns cleared on
        ''' change.
        ''' </summary>
        Public Property AKTSTATUSUSER As String
          Get
            Dim childRow As AKTSTATUSUSERTable.AKTSTATUSUSERRow = AKTSTATUSUSER_Row
            Return childRow.VALUEDB
          End Get
          Set(value As String)
            Dim childRow As AKTSTATUSUSERTable.AKTSTATUSUSERRow = AKTSTATUSUSER_Row

            ' An equal value skips the whole block, so VALUE1 to VALUE3 survive a write of the
            ' same key.
            If Not CommonFunctions.Compare.String(childRow.VALUEDB, value) Then
              childRow.VALUEDB = value
              childRow.VALUE = value
              ' VALUE1 to VALUE3 are cleared when the value changes, so they never describe the
              ' old value.
              childRow.VALUE1 = Nothing
              childRow.VALUE2 = Nothing
              childRow.VALUE3 = Nothing
            End If
          End Set
        End Property

        Public ReadOnly Property AKTSTATUSUSER_DESC As String
          Get
            Dim childRow As AKTSTATUSUSERTable.AKTSTATUSUSERRow = AKTSTATUSUSER_Row
            Return childRow.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Reading creates the AKTSTATUS row when it is missing.
        ''' </summary>
        Public ReadOnly Property AKTSTATUS_Row As AKTSTATUSTable.AKTSTATUSRow
          Get
            Const CHILD_TABLE_NAME = "AKTSTATUS"
            Dim _tab As AKTSTATUSTable = GetSafeChildTableProperties(CHILD_TABLE_NAME)
            Dim _index As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim rowResult As AKTSTATUSTable.AKTSTATUSRow
            If _index.Count <> 0 Then
              rowResult = _index(0)
            Else
              rowResult = _tab.NewRow
              rowResult.PKEY = System.Guid.NewGuid.ToString("N")
              rowResult.REFPKEY = Me.PKEY
              _tab.AddRow(rowResult)
            End If

            Return rowResult
          End Get
        End Property

        Public Property AKTSTATUS As String
          Get
            ' Like every lookup getter here, this goes through AKTSTATUS_Row, which may add a row
            ' before VALUEDB is read.
            Dim childRow As AKTSTATUSTable.AKTSTATUSRow = AKTSTATUS_Row
            Return childRow.VALUEDB
          End Get
          Set(value As String)
            Dim childRow As AKTSTATUSTable.AKTSTATUSRow = AKTSTATUS_Row

            ' Unlike the other lookups, this one has no extra columns to clear.
            If Not CommonFunctions.Compare.String(childRow.VALUEDB, value) Then
              childRow.VALUEDB = value
              childRow.VALUE = value
            End If
          End Set
        End Property

        ''' <summary>
        ''' Mirrors VALUE, which the setter sets equal to VALUEDB on each change.
        ''' </summary>
        Public ReadOnly Property AKTSTATUS_DESC As String
          Get
            Dim childRow As AKTSTATUSTable.AKTSTATUSRow = AKTSTATUS_Row
            Return childRow.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Reading creates the AUFWANDUSER row when it is missing.
        ''' </summary>
        Public ReadOnly Property AUFWANDUSER_Row As AUFWANDUSERTable.AUFWANDUSERRow
          Get
            Const CHILD_TABLE_NAME = "AUFWANDUSER"
            Dim _tab As AUFWANDUSERTable = GetSafeChildTableProperties(CHILD_TABLE_NAME)
            Dim _index As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            Dim rowResult As AUFWANDUSERTable.AUFWANDUSERRow
            If _index.Count <> 0 Then
              rowResult = _index(0)
            Else
              rowResult = _tab.NewRow
              rowResult.PKEY = System.Guid.NewGuid.ToString("N")
              rowResult.REFPKEY = Me.PKEY
              _tab.AddRow(rowResult)
            End If

            Return rowResult
          End Get
        End Property

        ''' <summary>
        ''' Same rule as AKTSTATUSUSER: a changed value also clears VALUE1 to VALUE3.
        ''' </summary>
        Public Property AUFWANDUSER As String
          Get
            Dim childRow As AUFWANDUSERTable.AUFWANDUSERRow = AUFWANDUSER_Row
            Return childRow.VALUEDB
          End Get
          Set(value As String)
            Dim childRow As AUFWANDUSERTable.AUFWANDUSERRow = AUFWANDUSER_Row

            ' The comparison is done by CommonFunctions.Compare.String, so what counts as equal is
            ' decided there.
            If Not CommonFunctions.Compare.String(childRow.VALUEDB, value) Then
              childRow.VALUEDB = value
              childRow.VALUE = value
              ' VALUE1 to VALUE3 are cleared when the value changes, so they never describe the
              ' old value.
              childRow.VALUE1 = Nothing
              childRow.VALUE2 = Nothing
              childRow.VALUE3 = Nothing
            End If
          End Set
        End Property

        ''' <summary>
        ''' Reading this on a parent with no AUFWANDUSER row adds one first.
        ''' </summary>
        Public ReadOnly Property AUFWANDUSER_DESC As String
          Get
            Dim childRow As AUFWANDUSERTable.AUFWANDUSERRow = AUFWANDUSER_Row
            Return childRow.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Positional accessor behind FEGRUEl. The FEGRUEl getter reads through it without
        ''' ensureRow, and the setter passes ensureRow True.
        ''' </summary>
        Public ReadOnly Property FEGRUBER_Row(rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FEGRUBERView.FEGRUBERTable.FEGRUBERRow
          Get
            Const CHILD_TABLE_NAME = "FEGRUBER"

            Dim rowResult As FEGRUBERView.FEGRUBERTable.FEGRUBERRow

            Dim _tab As FEGRUBERView.FEGRUBERTable = GetSafeChildTableProperties(CHILD_TABLE_NAME)

            Dim _index As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            If _index.Count > rowIndex Then
              rowResult = _index(rowIndex)
            ElseIf ensureRow Then
              Do
                rowResult = _tab.NewRow
                rowResult.PKEY = System.Guid.NewGuid.ToString("N")
                rowResult.REFPKEY = Me.PKEY
                ' IDX holds the position, so FEGRUEl(2) and the row with IDX 2 agree for rows
                ' created here.
                rowResult.IDX = _index.Count
                _tab.AddRow(rowResult)
              Loop Until _index.Count > rowIndex
            Else
              ' This Nothing is what the FEGRUEl getter passes on for an index past the end.
              Return Nothing
            End If

            Return rowResult
          End Get
        End Property

        ''' <summary>
        ''' Lists the existing FEGRUBER rows for this PKEY without creating any.
        ''' </summary>
        Public ReadOnly Property FEGRUBER_Rows As IEnumerable(Of FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
          Get
            Const CHILD_TABLE_NAME = "FEGRUBER"
            Dim _tab As FEGRUBERView.FEGRUBERTable = GetSafeChildTableProperties(CHILD_TABLE_NAME)
            Return _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
          End Get
        End Property

        ''' <summary>
        ''' Reading never creates rows. An index past the end gives Nothing.
        ''' </summary>
        Public Property FEGRUEl(index As Integer) As String
          Get
            ' ensureRow is left at its default of False, so a read of a missing index adds no
            ' FEGRUBER row.
            Dim rowResult = FEGRUBER_Row(index)

            If rowResult IsNot Nothing Then
              ' Only VALUEDB is exposed; FEGRUEl has no _DESC counterpart that reads VALUE.
              Return rowResult.VALUEDB
            Else
              Return Nothing
            End If

          End Get
          Set(value As String)
            ' Setting makes the list long enough first. For example, index 3 on an empty list adds
            ' four rows, and the first three keep VALUEDB unset.
            Dim rowResult = FEGRUBER_Row(index, True)

            ' Only VALUEDB is written, unlike the lookup setters, which also fill VALUE. The value
            ' is written even when it is equal to the current one.
            rowResult.VALUEDB = value

          End Set
        End Property

        ''' <summary>
        ''' Positional accessor for the _RELA_RELA child table. Unlike the other positional
        ''' accessors, it does not set IDX on the rows it creates.
        ''' </summary>
        Public ReadOnly Property _RELA_RELA_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As _RELA_RELAView._RELA_RELATable._RELA_RELARow
          Get
            Const CHILD_TABLE_NAME = "_RELA_RELA"

            Dim rowResult As _RELA_RELAView._RELA_RELATable._RELA_RELARow

            Dim _tab As _RELA_RELAView._RELA_RELATable = GetSafeChildTableProperties(CHILD_TABLE_NAME)

            Dim _index As ModelRowCollection = _tab.IndexContainer.GetIndex(_tab.REFPKEYColumn).Rows(Me.PKEY)
            If _index.Count > rowIndex Then
              rowResult = _index(rowIndex)
            ElseIf ensureRow Then
              Do
                rowResult = _tab.NewRow
                rowResult.PKEY = System.Guid.NewGuid.ToString("N")
                rowResult.REFPKEY = Me.PKEY
                ' Rows added here get PKEY and REFPKEY but no IDX. For example, rowIndex 2 on an
                ' empty list adds three rows, and this code sets IDX on none of them.
                _tab.AddRow(rowResult)
              Loop Until _index.Count > rowIndex
            Else
              Return Nothing
            End If

            ' The row at position rowIndex is returned, whether it already existed or was just
            ' added by the loop.
            Return rowResult
          End Get
        End Property

      End Class

    End Class

  End Class

End Namespace
