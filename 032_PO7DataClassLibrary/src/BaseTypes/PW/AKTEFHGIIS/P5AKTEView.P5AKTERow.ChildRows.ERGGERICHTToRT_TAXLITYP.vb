' Gives a parent row typed access to six child tables, each matched to it by the child's REFPKEY
' column being equal to this row's PKEY. For each child table, an indexed Row property looks up
' the matching rows through the table's REFPKEY index and returns the one at a given position. If
' asked to, it first appends new keyed rows until that position exists. A Rows property reads the
' same matches as a sequence. The per-field El properties sit on top of these: their getters only
' read and yield Nothing for a missing position, while their setters call Row with ensureRow True,
' so assigning a value can create child rows.
Imports ObroFen.Data.Collections

Namespace BaseTypes.PW.AKTEFHGIIS


  Partial Public Class P5AKTEView

    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class P5AKTETable
      Inherits ObroFen.Data.Specialized.ModelTable

      Partial Public Class P5AKTERow
        Inherits ObroFen.Data.ModelRow

#Region "UserCode P5AKTERow"

#End Region



#Region "BV_ERGGERICHTBER_Row"

        ''' <summary>
        ''' Position rowIndex counts within this parent's matching child rows, in the order the
        ''' REFPKEY index returns them. When that many rows exist, the existing row is returned and
        ''' ensureRow is ignored. Otherwise the result is Nothing, unless ensureRow is True, in
        ''' which case rows are appended until the position exists.
        ''' </summary>
        Public ReadOnly Property BV_ERGGERICHTBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow
          Get
            ' The child table is fetched through GetSafeChildTableProperties by its name string on
            ' every call, and nothing is kept in this row. Each read or write of an El property
            ' therefore repeats this lookup and the index lookup after it.
            Dim c As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable = Me.GetSafeChildTableProperties(Of BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable)("BV_ERGGERICHTBER")
            ' Rows(Me.PKEY) picks the children whose REFPKEY equals this row's PKEY. Its Count
            ' decides which of the three branches below runs.
            Dim BV_ERGGERICHTBERChildRows As ModelRowCollection = c.IndexContainer.GetIndex(c.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow

            ' Example: with 3 matching rows, rowIndex 0 to 2 return an existing row, while
            ' rowIndex 3 falls through to the ensureRow test.
            If BV_ERGGERICHTBERChildRows.Count > rowIndex Then
              row = CType(BV_ERGGERICHTBERChildRows(rowIndex), BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)
            ElseIf ensureRow Then
              ' A Do loop with the test at the end runs its body at least once. That fits this
              ' branch, which is only reached when Count is at most rowIndex, so at least one row
              ' is missing. The loop ends only once the collection fetched above reports more than
              ' rowIndex entries, so it depends on AddRow making each new row visible through that
              ' same collection.
              Do
                row = c.NewRow()
                ' Each new child gets its own key: a fresh Guid in the N format, 32 hex digits
                ' without hyphens.
                row.PKEY = System.Guid.NewGuid.ToString("N")
                ' Setting REFPKEY to this row's PKEY is what ties the new row to this parent and
                ' makes it appear in the REFPKEY index lookup used above.
                row.REFPKEY = PKEY
                ' IDX takes the count before the add, so it equals the new row's position.
                ' Example: with 2 existing rows and rowIndex 4, three rows are added with IDX 2, 3
                ' and 4. The last of them, IDX 4, is the row returned, provided each AddRow grows
                ' the collection by one.
                row.IDX = BV_ERGGERICHTBERChildRows.Count
                c.AddRow(row)
              Loop While BV_ERGGERICHTBERChildRows.Count <= rowIndex
            Else
              ' Without ensureRow, an out-of-range position never creates rows, and callers such
              ' as the El getters test the result for Nothing.
              row = Nothing
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Reads the same REFPKEY matches that BV_ERGGERICHTBER_Row indexes into, typed as
        ''' BV_ERGGERICHTBERRow, but has no way to add rows.
        ''' </summary>
        Public ReadOnly Property BV_ERGGERICHTBER_Rows As IEnumerable(Of BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)
          Get
            Dim c As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable = Me.GetSafeChildTableProperties(Of BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable)("BV_ERGGERICHTBER")
            Return c.IndexContainer.GetIndex(c.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)()
          End Get
        End Property


#End Region

        ''' <summary>
        ''' The getter passes only the index, so ensureRow stays False and reading never adds a
        ''' child row. It returns Nothing when no child row exists at that position.
        ''' </summary>
        Public Property ERGGERICHTEl(index As Integer) As String
          Get
            Dim row = BV_ERGGERICHTBER_Row(index)
            If row IsNot Nothing Then
              Return row.ERGGERICHT
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            ' The setter passes ensureRow True, so assigning past the end pads the child table.
            ' Example: with one BV_ERGGERICHTBER row, setting ERGGERICHTEl(3) adds rows with IDX
            ' 1, 2 and 3 and writes the value only into the row at position 3. The rows in between
            ' keep just their keys, REFPKEY and IDX.
            BV_ERGGERICHTBER_Row(index, True).ERGGERICHT = value
          End Set
        End Property
        ''' <summary>
        ''' All El properties of this group address the same child row for a given index.
        ''' ERGGERICHTEl(1) and ERGVERFARTEl(1), for example, read and write two fields of one
        ''' BV_ERGGERICHTBER row.
        ''' </summary>
        Public Property ERGVERFARTEl(index As Integer) As String
          Get
            Dim row = BV_ERGGERICHTBER_Row(index)
            If row IsNot Nothing Then
              Return row.ERGVERFART
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_ERGGERICHTBER_Row(index, True).ERGVERFART = value
          End Set
        End Property
        Public Property ERGDATEINREl(index As Integer) As String
          Get
            Dim row = BV_ERGGERICHTBER_Row(index)
            If row IsNot Nothing Then
              Return row.ERGDATEINR
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_ERGGERICHTBER_Row(index, True).ERGDATEINR = value
          End Set
        End Property
        Public Property ERGTXTEl(index As Integer) As String
          Get
            Dim row = BV_ERGGERICHTBER_Row(index)
            If row IsNot Nothing Then
              Return row.ERGTXT
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_ERGGERICHTBER_Row(index, True).ERGTXT = value
          End Set
        End Property
        Public Property ERGZNREl(index As Integer) As String
          Get
            Dim row = BV_ERGGERICHTBER_Row(index)
            If row IsNot Nothing Then
              Return row.ERGZNR
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_ERGGERICHTBER_Row(index, True).ERGZNR = value
          End Set
        End Property
        Public Property ERGAKTZEIEl(index As Integer) As String
          Get
            Dim row = BV_ERGGERICHTBER_Row(index)
            If row IsNot Nothing Then
              Return row.ERGAKTZEI
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_ERGGERICHTBER_Row(index, True).ERGAKTZEI = value
          End Set
        End Property
        Public Property ERGDATVERKEl(index As Integer) As String
          Get
            Dim row = BV_ERGGERICHTBER_Row(index)
            If row IsNot Nothing Then
              Return row.ERGDATVERK
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_ERGGERICHTBER_Row(index, True).ERGDATVERK = value
          End Set
        End Property
        ''' <summary>
        ''' As in every setter of this group, missing rows are created even when the assigned value
        ''' is Nothing, because the row is resolved with ensureRow True before the value is written.
        ''' </summary>
        Public Property ERGDATZUGEl(index As Integer) As String
          Get
            Dim row = BV_ERGGERICHTBER_Row(index)
            If row IsNot Nothing Then
              Return row.ERGDATZUG
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_ERGGERICHTBER_Row(index, True).ERGDATZUG = value
          End Set
        End Property

#Region "BV_KLASSMRBER_Row"

        ''' <summary>
        ''' Same lookup-or-append scheme as BV_ERGGERICHTBER_Row, applied to the child table named
        ''' BV_KLASSMRBER. Its rows are counted separately, so creating BV_ERGGERICHTBER rows never
        ''' adds BV_KLASSMRBER rows, and the reverse holds as well.
        ''' </summary>
        Public ReadOnly Property BV_KLASSMRBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow
          Get
            Dim c As BV_KLASSMRBERView.BV_KLASSMRBERTable = Me.GetSafeChildTableProperties(Of BV_KLASSMRBERView.BV_KLASSMRBERTable)("BV_KLASSMRBER")
            Dim BV_KLASSMRBERChildRows As ModelRowCollection = c.IndexContainer.GetIndex(c.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow

            If BV_KLASSMRBERChildRows.Count > rowIndex Then
              row = CType(BV_KLASSMRBERChildRows(rowIndex), BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)
            ElseIf ensureRow Then
              Do
                row = c.NewRow()
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = PKEY
                row.IDX = BV_KLASSMRBERChildRows.Count
                ' Each append goes to table c. IDX numbering starts from this table's own match
                ' count, so positions in each child table are independent of the others.
                c.AddRow(row)
              Loop While BV_KLASSMRBERChildRows.Count <= rowIndex
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Reads this parent's BV_KLASSMRBER rows through the same REFPKEY index, without creating
        ''' any.
        ''' </summary>
        Public ReadOnly Property BV_KLASSMRBER_Rows As IEnumerable(Of BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)
          Get
            Dim c As BV_KLASSMRBERView.BV_KLASSMRBERTable = Me.GetSafeChildTableProperties(Of BV_KLASSMRBERView.BV_KLASSMRBERTable)("BV_KLASSMRBER")
            Return c.IndexContainer.GetIndex(c.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)()
          End Get
        End Property


#End Region

        Public Property KLASSMRANZEl(index As Integer) As String
          Get
            Dim row = BV_KLASSMRBER_Row(index)
            If row IsNot Nothing Then
              Return row.KLASSMRANZ
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            ' Writing KLASSMRANZEl at an index beyond the current count first creates every
            ' missing BV_KLASSMRBER row up to that index, and only then sets the value.
            BV_KLASSMRBER_Row(index, True).KLASSMRANZ = value
          End Set
        End Property
        Public Property KLASSMREl(index As Integer) As String
          Get
            Dim row = BV_KLASSMRBER_Row(index)
            If row IsNot Nothing Then
              Return row.KLASSMR
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_KLASSMRBER_Row(index, True).KLASSMR = value
          End Set
        End Property
        Public Property KLASSMRANZMANEl(index As Integer) As String
          Get
            Dim row = BV_KLASSMRBER_Row(index)
            If row IsNot Nothing Then
              Return row.KLASSMRANZMAN
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_KLASSMRBER_Row(index, True).KLASSMRANZMAN = value
          End Set
        End Property
        Public Property KLASSMRNATEl(index As Integer) As String
          Get
            Dim row = BV_KLASSMRBER_Row(index)
            If row IsNot Nothing Then
              Return row.KLASSMRNAT
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_KLASSMRBER_Row(index, True).KLASSMRNAT = value
          End Set
        End Property

#Region "BV_BETRAGIDBER_Row"

        ''' <summary>
        ''' Third copy of the scheme, over the BV_BETRAGIDBER child table. The rowIndex-versus-Count
        ''' test, the Guid key, the REFPKEY link and the IDX numbering all work as in
        ''' BV_ERGGERICHTBER_Row.
        ''' </summary>
        Public ReadOnly Property BV_BETRAGIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow
          Get
            Dim c As BV_BETRAGIDBERView.BV_BETRAGIDBERTable = Me.GetSafeChildTableProperties(Of BV_BETRAGIDBERView.BV_BETRAGIDBERTable)("BV_BETRAGIDBER")
            Dim BV_BETRAGIDBERChildRows As ModelRowCollection = c.IndexContainer.GetIndex(c.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow

            If BV_BETRAGIDBERChildRows.Count > rowIndex Then
              row = CType(BV_BETRAGIDBERChildRows(rowIndex), BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow)
            ElseIf ensureRow Then
              Do
                row = c.NewRow()
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = PKEY
                row.IDX = BV_BETRAGIDBERChildRows.Count
                c.AddRow(row)
              Loop While BV_BETRAGIDBERChildRows.Count <= rowIndex
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' The enumeration counterpart for BV_BETRAGIDBER rows. Unlike the indexed property, it has
        ''' no option to create rows.
        ''' </summary>
        Public ReadOnly Property BV_BETRAGIDBER_Rows As IEnumerable(Of BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow)
          Get
            Dim c As BV_BETRAGIDBERView.BV_BETRAGIDBERTable = Me.GetSafeChildTableProperties(Of BV_BETRAGIDBERView.BV_BETRAGIDBERTable)("BV_BETRAGIDBER")
            Return c.IndexContainer.GetIndex(c.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow)()
          End Get
        End Property


#End Region

        ''' <summary>
        ''' BETRAGEl, BETRAGWSLEl and BETRAGDATEl are all typed String and hand values to and from
        ''' the row field without any conversion of their own.
        ''' </summary>
        Public Property BETRAGEl(index As Integer) As String
          Get
            Dim row = BV_BETRAGIDBER_Row(index)
            If row IsNot Nothing Then
              Return row.BETRAG
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            ' Setting BETRAGEl(0) on a parent with no BV_BETRAGIDBER rows creates exactly one row,
            ' with IDX 0, and stores the value there.
            BV_BETRAGIDBER_Row(index, True).BETRAG = value
          End Set
        End Property
        Public Property BETRAGWSLEl(index As Integer) As String
          Get
            Dim row = BV_BETRAGIDBER_Row(index)
            If row IsNot Nothing Then
              Return row.BETRAGWSL
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_BETRAGIDBER_Row(index, True).BETRAGWSL = value
          End Set
        End Property
        Public Property BETRAGDATEl(index As Integer) As String
          Get
            Dim row = BV_BETRAGIDBER_Row(index)
            If row IsNot Nothing Then
              Return row.BETRAGDAT
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_BETRAGIDBER_Row(index, True).BETRAGDAT = value
          End Set
        End Property

#Region "BV_VERWEIIDBER_Row"

        ''' <summary>
        ''' Fourth copy, over BV_VERWEIIDBER. A call with ensureRow False and rowIndex at or beyond
        ''' the match count returns Nothing and adds nothing to the table.
        ''' </summary>
        Public ReadOnly Property BV_VERWEIIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow
          Get
            Dim c As BV_VERWEIIDBERView.BV_VERWEIIDBERTable = Me.GetSafeChildTableProperties(Of BV_VERWEIIDBERView.BV_VERWEIIDBERTable)("BV_VERWEIIDBER")
            Dim BV_VERWEIIDBERChildRows As ModelRowCollection = c.IndexContainer.GetIndex(c.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow

            If BV_VERWEIIDBERChildRows.Count > rowIndex Then
              row = CType(BV_VERWEIIDBERChildRows(rowIndex), BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow)
            ElseIf ensureRow Then
              Do
                row = c.NewRow()
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = PKEY
                row.IDX = BV_VERWEIIDBERChildRows.Count
                c.AddRow(row)
              Loop While BV_VERWEIIDBERChildRows.Count <= rowIndex
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Lists the BV_VERWEIIDBER rows linked to this parent without adding any.
        ''' </summary>
        Public ReadOnly Property BV_VERWEIIDBER_Rows As IEnumerable(Of BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow)
          Get
            Dim c As BV_VERWEIIDBERView.BV_VERWEIIDBERTable = Me.GetSafeChildTableProperties(Of BV_VERWEIIDBERView.BV_VERWEIIDBERTable)("BV_VERWEIIDBER")
            Return c.IndexContainer.GetIndex(c.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow)()
          End Get
        End Property


#End Region

        ''' <summary>
        ''' Reading VERWEIEl at an index with no row gives Nothing instead of adding rows, so the
        ''' getter can probe positions, while the setter can create them.
        ''' </summary>
        Public Property VERWEIEl(index As Integer) As String
          Get
            Dim row = BV_VERWEIIDBER_Row(index)
            If row IsNot Nothing Then
              Return row.VERWEI
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_VERWEIIDBER_Row(index, True).VERWEI = value
          End Set
        End Property
        Public Property VERWEIBEMEl(index As Integer) As String
          Get
            Dim row = BV_VERWEIIDBER_Row(index)
            If row IsNot Nothing Then
              Return row.VERWEIBEM
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_VERWEIIDBER_Row(index, True).VERWEIBEM = value
          End Set
        End Property
        Public Property VERWEIIPCEl(index As Integer) As String
          Get
            Dim row = BV_VERWEIIDBER_Row(index)
            If row IsNot Nothing Then
              Return row.VERWEIIPC
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            ' The setter for VERWEIIPC shares its row with VERWEIEl and VERWEIBEMEl at the same
            ' index, and it creates that row if it is missing.
            BV_VERWEIIDBER_Row(index, True).VERWEIIPC = value
          End Set
        End Property

#Region "BV_HISTIDBER_Row"

        ''' <summary>
        ''' Fifth copy, over BV_HISTIDBER. Because each call fetches the table and the REFPKEY index
        ''' again, the row returned reflects the child table as it stands at the time of the call.
        ''' </summary>
        Public ReadOnly Property BV_HISTIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow
          Get
            Dim c As BV_HISTIDBERView.BV_HISTIDBERTable = Me.GetSafeChildTableProperties(Of BV_HISTIDBERView.BV_HISTIDBERTable)("BV_HISTIDBER")
            Dim BV_HISTIDBERChildRows As ModelRowCollection = c.IndexContainer.GetIndex(c.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow

            If BV_HISTIDBERChildRows.Count > rowIndex Then
              row = CType(BV_HISTIDBERChildRows(rowIndex), BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)
            ElseIf ensureRow Then
              Do
                row = c.NewRow()
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = PKEY
                row.IDX = BV_HISTIDBERChildRows.Count
                c.AddRow(row)
              Loop While BV_HISTIDBERChildRows.Count <= rowIndex
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Reads this parent's BV_HISTIDBER matches without creating rows.
        ''' </summary>
        Public ReadOnly Property BV_HISTIDBER_Rows As IEnumerable(Of BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)
          Get
            Dim c As BV_HISTIDBERView.BV_HISTIDBERTable = Me.GetSafeChildTableProperties(Of BV_HISTIDBERView.BV_HISTIDBERTable)("BV_HISTIDBER")
            Return c.IndexContainer.GetIndex(c.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)()
          End Get
        End Property


#End Region

        ''' <summary>
        ''' Together, the HISTEl, HISTDTEl, HISTUSEl and HISTINFOEl properties read and write four
        ''' fields of the BV_HISTIDBER row at a shared position.
        ''' </summary>
        Public Property HISTEl(index As Integer) As String
          Get
            Dim row = BV_HISTIDBER_Row(index)
            If row IsNot Nothing Then
              Return row.HIST
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            ' A write at index n leaves the table with at least n + 1 BV_HISTIDBER rows for this
            ' parent, since any missing positions are filled first.
            BV_HISTIDBER_Row(index, True).HIST = value
          End Set
        End Property
        Public Property HISTDTEl(index As Integer) As String
          Get
            Dim row = BV_HISTIDBER_Row(index)
            If row IsNot Nothing Then
              Return row.HISTDT
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_HISTIDBER_Row(index, True).HISTDT = value
          End Set
        End Property
        Public Property HISTUSEl(index As Integer) As String
          Get
            Dim row = BV_HISTIDBER_Row(index)
            If row IsNot Nothing Then
              Return row.HISTUS
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_HISTIDBER_Row(index, True).HISTUS = value
          End Set
        End Property
        Public Property HISTINFOEl(index As Integer) As String
          Get
            Dim row = BV_HISTIDBER_Row(index)
            If row IsNot Nothing Then
              Return row.HISTINFO
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_HISTIDBER_Row(index, True).HISTINFO = value
          End Set
        End Property

#Region "BV_RT_TAXLITYPBER_Row"

        ''' <summary>
        ''' Sixth and last copy, over BV_RT_TAXLITYPBER, with the same branches: an existing
        ''' position is returned, a missing one is created only when ensureRow is True, and
        ''' otherwise the result is Nothing.
        ''' </summary>
        Public ReadOnly Property BV_RT_TAXLITYPBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow
          Get
            Dim c As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable = Me.GetSafeChildTableProperties(Of BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)("BV_RT_TAXLITYPBER")
            Dim BV_RT_TAXLITYPBERChildRows As ModelRowCollection = c.IndexContainer.GetIndex(c.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow

            If BV_RT_TAXLITYPBERChildRows.Count > rowIndex Then
              row = CType(BV_RT_TAXLITYPBERChildRows(rowIndex), BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
            ElseIf ensureRow Then
              Do
                row = c.NewRow()
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = PKEY
                row.IDX = BV_RT_TAXLITYPBERChildRows.Count
                c.AddRow(row)
              Loop While BV_RT_TAXLITYPBERChildRows.Count <= rowIndex
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' The enumeration counterpart for BV_RT_TAXLITYPBER rows. Like the other Rows properties,
        ''' it reads through the REFPKEY index and never appends.
        ''' </summary>
        Public ReadOnly Property BV_RT_TAXLITYPBER_Rows As IEnumerable(Of BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
          Get
            Dim c As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable = Me.GetSafeChildTableProperties(Of BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)("BV_RT_TAXLITYPBER")
            Return c.IndexContainer.GetIndex(c.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)()
          End Get
        End Property


#End Region

        ''' <summary>
        ''' The six RT_TAXLI El properties below all resolve their row through
        ''' BV_RT_TAXLITYPBER_Row, so their positions refer to the same child rows.
        ''' </summary>
        Public Property RT_TAXLITYPEl(index As Integer) As String
          Get
            Dim row = BV_RT_TAXLITYPBER_Row(index)
            If row IsNot Nothing Then
              Return row.RT_TAXLITYP
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLITYP = value
          End Set
        End Property
        Public Property RT_TAXLISTAEl(index As Integer) As String
          Get
            Dim row = BV_RT_TAXLITYPBER_Row(index)
            If row IsNot Nothing Then
              Return row.RT_TAXLISTA
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLISTA = value
          End Set
        End Property
        Public Property RT_TAXLIANLEl(index As Integer) As String
          Get
            Dim row = BV_RT_TAXLITYPBER_Row(index)
            If row IsNot Nothing Then
              Return row.RT_TAXLIANL
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLIANL = value
          End Set
        End Property
        ''' <summary>
        ''' Same read-or-create pattern as its neighbours, applied to the RT_TAXLIFÄLL field.
        ''' </summary>
        Public Property RT_TAXLIFÄLLEl(index As Integer) As String
          Get
            Dim row = BV_RT_TAXLITYPBER_Row(index)
            If row IsNot Nothing Then
              Return row.RT_TAXLIFÄLL
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLIFÄLL = value
          End Set
        End Property
        Public Property RT_TAXLISTUEl(index As Integer) As String
          Get
            Dim row = BV_RT_TAXLITYPBER_Row(index)
            If row IsNot Nothing Then
              Return row.RT_TAXLISTU
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLISTU = value
          End Set
        End Property
        Public Property RT_TAXLISUDEl(index As Integer) As String
          Get
            Dim row = BV_RT_TAXLITYPBER_Row(index)
            If row IsNot Nothing Then
              Return row.RT_TAXLISUD
            Else
              Return Nothing
            End If
          End Get
          Set(value As String)
            ' As with every El setter here, an index past the end appends BV_RT_TAXLITYPBER rows
            ' with consecutive IDX values before this field is set.
            BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLISUD = value
          End Set
        End Property


      End Class

    End Class

  End Class

End Namespace
