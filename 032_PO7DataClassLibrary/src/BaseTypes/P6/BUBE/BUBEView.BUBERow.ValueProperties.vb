' Exposes single-valued attributes of a BUBE row. Each attribute is stored as one row in its own
' child table, linked back to the BUBE row through REFPKEY. For each attribute, a _Row property
' finds the child row whose REFPKEY equals this row's PKEY, or creates and adds one. A string
' property reads and writes that row's VALUEDB, and a _DESC property reads its VALUE, which every
' setter keeps equal to VALUEDB after a change. Since every accessor goes through the _Row lookup,
' even reading an attribute can add a child row, and the typed tables for ADRSNR and BEZDATSEG are
' declared below.
Imports Microsoft.VisualBasic
Imports System
Imports PatConstants
Imports ObroFen

Namespace BaseTypes.P6.BUBE
  Partial Public Class BUBEView
  Inherits ObroFen.Data.Specialized.ModelView
    Partial Public Class BUBETable
      Inherits ObroFen.Data.Specialized.ModelTable
      Partial Public Class BUBERow
        Inherits ObroFen.Data.ModelRow
        ''' <summary>
        ''' Find-or-create accessor: it returns the first BEZDATSEG row indexed under this row's
        ''' PKEY, and on a miss it builds a new row, links it to this row and adds it to the child
        ''' table.
        ''' </summary>
        Public ReadOnly Property BEZDATSEG_Row() As BEZDATSEGTable.BEZDATSEGRow
          Get
            Dim result As BEZDATSEGTable.BEZDATSEGRow = Nothing
            ' The child table comes back untyped and is cast with CType, so a table of any other
            ' type under the name BEZDATSEG makes this line throw an InvalidCastException.
            Dim childTable As BEZDATSEGTable = CType(Me.GetSafeChildTableProperties("BEZDATSEG"), BEZDATSEGTable)

            Dim rows As ObroFen.Data.Collections.ModelRowCollection
            ' The index is keyed on REFPKEY alone, so looking up Me.PKEY yields the child rows
            ' that point at this BUBE row; when several match, only the first is used below.
            rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

            ' Count is an Integer used as a Boolean, so any nonzero count takes the first branch
            ' and a count of 0 falls through to creating a row.
            If rows.Count Then
              result = CType(rows(0), BEZDATSEGTable.BEZDATSEGRow)

            Else
              ' NewRow runs InitRow, which has already written the row identifier into the table's
              ' primary key column before PKEY is set below.
              result = CType(childTable.NewRow(), BEZDATSEGTable.BEZDATSEGRow)

              ' Format N gives 32 hex digits with no hyphens, so
              ' 0f8fad5b-d9cb-469f-a165-70867728950e is stored as
              ' 0f8fad5bd9cb469fa16570867728950e.
              result.PKEY = Guid.NewGuid.ToString("N")
              ' REFPKEY is the column the lookup above searches on, and it is set before the row
              ' is added to the table.
              result.REFPKEY = Me.PKEY

              childTable.AddRow(result)

            End If

            Return result
          End Get

        End Property

        ''' <summary>
        ''' Both the getter and the setter go through BEZDATSEG_Row, so reading this property on a
        ''' row without a BEZDATSEG child adds an empty one whose VALUEDB is Nothing.
        ''' </summary>
        Public Property BEZDATSEG() As String
          Get
            Return Me.BEZDATSEG_Row.VALUEDB
          End Get

          Set(ByVal value As String)
            With Me.BEZDATSEG_Row
              ' The columns are written only when the comparison reports the stored and new values
              ' as different, so assigning the current value again leaves VALUE and VALUE1 to
              ' VALUE5 as they are.
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE is overwritten with the raw value as well, so BEZDATSEG_DESC returns
                ' exactly what was assigned until something else writes VALUE.
                .VALUE = value

                ' A changed value clears VALUE1 to VALUE5. These columns carry the GALBETO, QMODE,
                ' INFOCONDPARAM and TOOLTIP column functions, and VALUE4 carries none.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
                .VALUE4 = Nothing
                .VALUE5 = Nothing
              End If
            End With
          End Set

        End Property

        ''' <summary>
        ''' Returns VALUE rather than VALUEDB; the two differ only when VALUE has been written by
        ''' code other than the setter above.
        ''' </summary>
        Public ReadOnly Property BEZDATSEG_DESC() As String
          Get
            Return Me.BEZDATSEG_Row.VALUE
          End Get

        End Property
        ''' <summary>
        ''' Same find-or-create lookup as BEZDATSEG_Row, run against the BUTEXT child table and cast
        ''' to its row type.
        ''' </summary>
        Public ReadOnly Property BUTEXT_Row() As BUTEXTTable.BUTEXTRow
          Get
            Dim result As BUTEXTTable.BUTEXTRow = Nothing
            Dim childTable As BUTEXTTable = CType(Me.GetSafeChildTableProperties("BUTEXT"), BUTEXTTable)

            Dim rows As ObroFen.Data.Collections.ModelRowCollection
            rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

            If rows.Count Then
              result = CType(rows(0), BUTEXTTable.BUTEXTRow)

            Else
              result = CType(childTable.NewRow(), BUTEXTTable.BUTEXTRow)

              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY

              childTable.AddRow(result)

            End If

            Return result
          End Get

        End Property

        ''' <summary>
        ''' Unlike BEZDATSEG, a change here writes only VALUEDB and VALUE, and no other column of
        ''' the child row is cleared.
        ''' </summary>
        Public Property BUTEXT() As String
          Get
            Return Me.BUTEXT_Row.VALUEDB
          End Get

          Set(ByVal value As String)
            With Me.BUTEXT_Row
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value

              End If
            End With
          End Set

        End Property

        ''' <summary>
        ''' Reads the VALUE column of the BUTEXT child row, creating that row first if it is
        ''' missing.
        ''' </summary>
        Public ReadOnly Property BUTEXT_DESC() As String
          Get
            Return Me.BUTEXT_Row.VALUE
          End Get

        End Property
        ''' <summary>
        ''' Same find-or-create lookup as BEZDATSEG_Row, run against the BUTYP child table.
        ''' </summary>
        Public ReadOnly Property BUTYP_Row() As BUTYPTable.BUTYPRow
          Get
            Dim result As BUTYPTable.BUTYPRow = Nothing
            Dim childTable As BUTYPTable = CType(Me.GetSafeChildTableProperties("BUTYP"), BUTYPTable)

            Dim rows As ObroFen.Data.Collections.ModelRowCollection
            rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

            If rows.Count Then
              result = CType(rows(0), BUTYPTable.BUTYPRow)

            Else
              result = CType(childTable.NewRow(), BUTYPTable.BUTYPRow)

              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY

              childTable.AddRow(result)

            End If

            Return result
          End Get

        End Property

        ''' <summary>
        ''' Stored in VALUEDB of the BUTYP child row; a change also copies the value into VALUE.
        ''' </summary>
        Public Property BUTYP() As String
          Get
            Return Me.BUTYP_Row.VALUEDB
          End Get

          Set(ByVal value As String)
            With Me.BUTYP_Row
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value

              End If
            End With
          End Set

        End Property

        ''' <summary>
        ''' Reads the VALUE column of the BUTYP child row, creating that row first if it is missing.
        ''' </summary>
        Public ReadOnly Property BUTYP_DESC() As String
          Get
            Return Me.BUTYP_Row.VALUE
          End Get

        End Property
        ''' <summary>
        ''' Same find-or-create lookup as BEZDATSEG_Row, run against the FORDVERBKTO child table.
        ''' </summary>
        Public ReadOnly Property FORDVERBKTO_Row() As FORDVERBKTOTable.FORDVERBKTORow
          Get
            Dim result As FORDVERBKTOTable.FORDVERBKTORow = Nothing
            Dim childTable As FORDVERBKTOTable = CType(Me.GetSafeChildTableProperties("FORDVERBKTO"), FORDVERBKTOTable)

            Dim rows As ObroFen.Data.Collections.ModelRowCollection
            rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

            If rows.Count Then
              result = CType(rows(0), FORDVERBKTOTable.FORDVERBKTORow)

            Else
              result = CType(childTable.NewRow(), FORDVERBKTOTable.FORDVERBKTORow)

              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY

              childTable.AddRow(result)

            End If

            Return result
          End Get

        End Property

        ''' <summary>
        ''' Stored in VALUEDB of the FORDVERBKTO child row; a change also copies the value into
        ''' VALUE.
        ''' </summary>
        Public Property FORDVERBKTO() As String
          Get
            Return Me.FORDVERBKTO_Row.VALUEDB
          End Get

          Set(ByVal value As String)
            With Me.FORDVERBKTO_Row
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value

              End If
            End With
          End Set

        End Property

        ''' <summary>
        ''' Reads the VALUE column of the FORDVERBKTO child row, creating that row first if it is
        ''' missing.
        ''' </summary>
        Public ReadOnly Property FORDVERBKTO_DESC() As String
          Get
            Return Me.FORDVERBKTO_Row.VALUE
          End Get

        End Property
        ''' <summary>
        ''' Same find-or-create lookup, run against the USERDATAENIDBER child table; the public
        ''' properties built on it are named LastModifiedBy rather than after the table.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow = Nothing
            Dim childTable As USERDATAENIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)

            Dim rows As ObroFen.Data.Collections.ModelRowCollection
            rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

            If rows.Count Then
              result = CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)

            Else
              result = CType(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)

              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY

              childTable.AddRow(result)

            End If

            Return result
          End Get

        End Property

        ''' <summary>
        ''' Kept in VALUEDB of the USERDATAENIDBER child row, so renaming or moving this property
        ''' must keep that table name in GetSafeChildTableProperties.
        ''' </summary>
        Public Property LastModifiedBy() As String
          Get
            Return Me.USERDATAENIDBER_Row.VALUEDB
          End Get

          Set(ByVal value As String)
            With Me.USERDATAENIDBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value

              End If
            End With
          End Set

        End Property

        ''' <summary>
        ''' Reads the VALUE column of the USERDATAENIDBER child row, creating that row first if it
        ''' is missing.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC() As String
          Get
            Return Me.USERDATAENIDBER_Row.VALUE
          End Get

        End Property
        ''' <summary>
        ''' Same find-or-create lookup, run against the USERDATZUIDBER child table, which backs the
        ''' Author properties below.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow = Nothing
            Dim childTable As USERDATZUIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)

            Dim rows As ObroFen.Data.Collections.ModelRowCollection
            rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

            If rows.Count Then
              result = CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)

            Else
              result = CType(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)

              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY

              childTable.AddRow(result)

            End If

            Return result
          End Get

        End Property

        ''' <summary>
        ''' Kept in VALUEDB of the USERDATZUIDBER child row; a change also copies the value into
        ''' VALUE.
        ''' </summary>
        Public Property Author() As String
          Get
            Return Me.USERDATZUIDBER_Row.VALUEDB
          End Get

          Set(ByVal value As String)
            With Me.USERDATZUIDBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value

              End If
            End With
          End Set

        End Property

        ''' <summary>
        ''' Reads the VALUE column of the USERDATZUIDBER child row, creating that row first if it is
        ''' missing.
        ''' </summary>
        Public ReadOnly Property Author_DESC() As String
          Get
            Return Me.USERDATZUIDBER_Row.VALUE
          End Get

        End Property
        ''' <summary>
        ''' Same find-or-create lookup as BEZDATSEG_Row, run against the UZ child table.
        ''' </summary>
        Public ReadOnly Property UZ_Row() As UZTable.UZRow
          Get
            Dim result As UZTable.UZRow = Nothing
            Dim childTable As UZTable = CType(Me.GetSafeChildTableProperties("UZ"), UZTable)

            Dim rows As ObroFen.Data.Collections.ModelRowCollection
            rows = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

            If rows.Count Then
              result = CType(rows(0), UZTable.UZRow)

            Else
              result = CType(childTable.NewRow(), UZTable.UZRow)

              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY

              childTable.AddRow(result)

            End If

            Return result
          End Get

        End Property

        ''' <summary>
        ''' Stored in VALUEDB of the UZ child row; a change also copies the value into VALUE.
        ''' </summary>
        Public Property UZ() As String
          Get
            Return Me.UZ_Row.VALUEDB
          End Get

          Set(ByVal value As String)
            With Me.UZ_Row
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value

              End If
            End With
          End Set

        End Property

        ''' <summary>
        ''' Reads the VALUE column of the UZ child row, creating that row first if it is missing.
        ''' </summary>
        Public ReadOnly Property UZ_DESC() As String
          Get
            Return Me.UZ_Row.VALUE
          End Get

        End Property
      End Class 'BUBERow

    End Class 'BUBETable

    ''' <summary>
    ''' Typed child table under BUBETable with eight columns: the key, the parent link, an integer
    ''' index and five string value columns.
    ''' </summary>
    Public Class ADRSNRTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' This is the column marked IsPKey; PKEY and REFPKEY start as Nothing, while IDX starts at
      ''' 0.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' The constructor has no parent table and is used by Clone to get an empty table of the same
      ''' shape.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ADRSNR")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Passes the parent BUBETable to the base class, and then builds the same columns as the
      ''' parameterless constructor.
      ''' </summary>
      Public Sub New(ByVal parentTable As BUBETable)
        MyBase.New("ADRSNR", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Creates a parentless instance and hands it to InitClone, which returns the copy as the
      ''' clone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New ADRSNRTable())
      End Function

      ''' <summary>
      ''' Each column must be declared as a field above and added here, and each also needs a typed
      ''' accessor on ADRSNRRow.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Each new row starts with its RowIdentifier as the primary key value; for BEZDATSEG rows,
      ''' the BUBERow accessors then overwrite PKEY with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' The BUBERow accessors follow NewRow with AddRow so that the new row is placed in the child
      ''' table.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New ADRSNRRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(ADRSNRRow)
        End Get
      End Property

      ''' <summary>
      ''' Reported as a child table, matching the BUBETable parent that the public constructor
      ''' receives.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row: each property reads or writes one column through the base Get and Set, taking
      ''' the column field from the owning table.
      ''' </summary>
      Public Class ADRSNRRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As ADRSNRTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' _container is cast to ADRSNRTable on every access, so the cast throws if the row
            ' does not belong to an ADRSNRTable.
            Return Me.[Get](Of String)(CType(_container, ADRSNRTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(CType(_container, ADRSNRTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.[Get](Of String)(CType(_container, ADRSNRTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(CType(_container, ADRSNRTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only Integer column; an unset IDX reads as 0, not Nothing.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.[Get](Of Integer)(CType(_container, ADRSNRTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.[Set](Of Integer)(CType(_container, ADRSNRTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.[Get](Of String)(CType(_container, ADRSNRTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(CType(_container, ADRSNRTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.[Get](Of String)(CType(_container, ADRSNRTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(CType(_container, ADRSNRTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.[Get](Of String)(CType(_container, ADRSNRTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(CType(_container, ADRSNRTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.[Get](Of String)(CType(_container, ADRSNRTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(CType(_container, ADRSNRTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.[Get](Of String)(CType(_container, ADRSNRTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(CType(_container, ADRSNRTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class 'ADRSNRRow

    End Class 'ADRSNRTable

    Partial Public Class BEZDATSEGTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The column fields mirror ADRSNRTable, and the VALUE1 to VALUE5 fields below are added on
      ''' top of them.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      ''' <summary>
      ''' VALUE1 to VALUE5 are the columns that the BEZDATSEG setter on BUBERow resets to Nothing
      ''' whenever VALUEDB changes.
      ''' </summary>
      Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
      Public ReadOnly VALUE2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
      Public ReadOnly VALUE3Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
      Public ReadOnly VALUE4Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
      Public ReadOnly VALUE5Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)

      ''' <summary>
      ''' The constructor has no parent table and is used by Clone to get an empty BEZDATSEG table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BEZDATSEG")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Receives the BUBETable parent, which is what lets GetSafeChildTableProperties hand back
      ''' this table by the name BEZDATSEG.
      ''' </summary>
      Public Sub New(ByVal parentTable As BUBETable)
        MyBase.New("BEZDATSEG", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds a parentless copy through the protected constructor, in the same way as
      ''' ADRSNRTable.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BEZDATSEGTable())
      End Function

      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
        MyBase.Columns.Add(VALUE1Column)
        ' Each tag is a plain string stored under the key ColFunction in the column's
        ' ExtendedProperties, and it is set right after that column is added.
        VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
        MyBase.Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
        MyBase.Columns.Add(VALUE3Column)
        VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
        MyBase.Columns.Add(VALUE4Column)
        MyBase.Columns.Add(VALUE5Column)
        VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
      End Sub

      ''' <summary>
      ''' Writes the row identifier into the primary key column; BEZDATSEG_Row overwrites PKEY with
      ''' a GUID when it creates a row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates the typed row bound to this table and then runs InitRow on it.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BEZDATSEGRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BEZDATSEGRow)
        End Get
      End Property

      ''' <summary>
      ''' Reported as a child table, in line with the REFPKEY link to its BUBE parent row.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      Partial Public Class BEZDATSEGRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Binds the row to its BEZDATSEGTable; BUBERow reads PKEY, REFPKEY, VALUE, VALUEDB and
        ''' VALUE1 to VALUE5 on this type.
        ''' </summary>
        Public Sub New(ByVal table As BEZDATSEGTable)
          MyBase.New(table)
        End Sub
      End Class 'BEZDATSEGRow

    End Class 'BEZDATSEGTable
  End Class 'BUBEView
End Namespace
