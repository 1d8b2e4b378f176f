' Extends the GEBO row with string properties whose values live in separate child tables, and
' defines the BEARBEITER and BEREICHSTR child tables plus the column set of GEMIDTable. Each *_Row
' getter finds the child table by name, looks up its rows by REFPKEY using this row's PKEY, and
' returns the first match. If there is no match, it creates a child row, links it and adds it to
' the table. The plain property reads and writes that child row's VALUEDB, and the matching _DESC
' property reads its VALUE. Even a read can therefore add rows to a child table.
Option Strict Off
Option Explicit On

Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.GEBO
  Partial Public Class GEBOView
    Inherits ModelView

    '  Manuell angepasster Code
    Partial Public Class GEBOTable
      Inherits ObroFen.Data.Specialized.ModelTable

      '  Manuell angepasster Code
      Partial Public Class GEBORow
        Inherits ObroFen.Data.ModelRow

        '++MIG210308
        Public Property ÜBERWBEZAUF() As String
          Get
            ' Every read goes through ÜBERWBEZAUF_Row, so reading this value can have the side
            ' effect of creating an empty child row for this GEBO row.
            With Me.ÜBERWBEZAUF_Row
              Return .VALUEDB
            End With
          End Get
          Set(ByVal value As String)
            With Me.ÜBERWBEZAUF_Row
              ' The write is skipped when Compare.String reports the stored and new values as
              ' equal, so assigning an unchanged value touches neither column.
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE receives the same raw value as VALUEDB, so right after a set the _DESC
                ' property returns exactly what was assigned.
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE rather than VALUEDB; the two differ only if something writes VALUE on the
        ''' child row separately from the setter above.
        ''' </summary>
        Public ReadOnly Property ÜBERWBEZAUF_DESC() As String
          Get
            With Me.ÜBERWBEZAUF_Row
              Return .VALUE
            End With
          End Get
        End Property

        ''' <summary>
        ''' Gets or creates the single UGRU child row for this GEBO row. Lookup and creation are
        ''' both keyed on PKEY, so this row's PKEY must already be set before any UGRU-backed
        ''' property is used.
        ''' </summary>
        Public ReadOnly Property UGRU_Row() As UGRUTable.UGRURow
          Get
            Dim row As UGRUTable.UGRURow
            ' The child table is fetched by its name string; if the returned object is not a
            ' UGRUTable, CType throws InvalidCastException.
            Dim table As UGRUTable = CType(MyBase.GetSafeChildTableProperties("UGRU"), UGRUTable)
            ' Uses the table's index on REFPKEY and searches with this row's PKEY as the only key
            ' value, returning every child row that points back at this row.
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            ' When several child rows share the same REFPKEY, only the first one returned by the
            ' index is used and the others are ignored.
            If rows.Count <> 0 Then
              row = CType(rows(0), UGRUTable.UGRURow)
            Else
              ' NewRow runs the table's InitRow; the PKEY assigned there is then replaced on the
              ' next line.
              row = CType(table.NewRow(), UGRUTable.UGRURow)
              ' The "N" format gives 32 hexadecimal digits with no hyphens or braces, so every
              ' created child row gets a fresh unique key.
              row.PKEY = Guid.NewGuid().ToString("N")
              ' Setting REFPKEY to this row's PKEY is what makes the index lookup above find this
              ' row on later calls.
              row.REFPKEY = PKEY
              ' Without AddRow the new row would stay detached, so the lookup would never see it
              ' and each access would create another one.
              table.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Stores the value in the UGRU child row's VALUEDB and VALUE, using the same
        ''' lookup-or-create and change check as ÜBERWBEZAUF.
        ''' </summary>
        Public Property UGRU() As String
          Get
            With Me.UGRU_Row
              Return .VALUEDB
            End With
          End Get
          Set(ByVal value As String)
            With Me.UGRU_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the UGRU child row, which may create that row on first read.
        ''' </summary>
        Public ReadOnly Property UGRU_DESC() As String
          Get
            With Me.UGRU_Row
              Return .VALUE
            End With
          End Get
        End Property

        ''' <summary>
        ''' Same lookup-or-create as UGRU_Row, but against the USERDATAENIDBER child table. This is
        ''' the row that backs LastModifiedBy.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
            Dim table As USERDATAENIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              row = CType(table.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              table.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' The property name does not match its storage: the value is kept in the USERDATAENIDBER
        ''' child row.
        ''' </summary>
        Public Property LastModifiedBy() As String
          Get
            With Me.USERDATAENIDBER_Row
              Return .VALUEDB
            End With
          End Get
          Set(ByVal value As String)
            With Me.USERDATAENIDBER_Row
              ' Unchanged values are not written, so assigning the current value leaves the child
              ' row's columns as they were.
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE from the USERDATAENIDBER child row, creating that row if it does not exist
        ''' yet.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC() As String
          Get
            With Me.USERDATAENIDBER_Row
              Return .VALUE
            End With
          End Get
        End Property

        ''' <summary>
        ''' Lookup-or-create against the USERDATZUIDBER child table, keyed by this row's PKEY
        ''' through REFPKEY. This is the row that backs Author.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
            Dim table As USERDATZUIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              row = CType(table.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              table.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Author is stored in the USERDATZUIDBER child row's VALUEDB and VALUE, not in a column of
        ''' the GEBO row itself.
        ''' </summary>
        Public Property Author() As String
          Get
            With Me.USERDATZUIDBER_Row
              Return .VALUEDB
            End With
          End Get
          Set(ByVal value As String)
            With Me.USERDATZUIDBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE from the USERDATZUIDBER child row and may create that row.
        ''' </summary>
        Public ReadOnly Property Author_DESC() As String
          Get
            With Me.USERDATZUIDBER_Row
              Return .VALUE
            End With
          End Get
        End Property

        ''' <summary>
        ''' Lookup-or-create against the VERZID child table. If several rows match, the first one is
        ''' used; if none match, a new GUID-keyed row is added.
        ''' </summary>
        Public ReadOnly Property VERZID_Row() As VERZIDTable.VERZIDRow
          Get
            Dim row As VERZIDTable.VERZIDRow
            Dim table As VERZIDTable = CType(MyBase.GetSafeChildTableProperties("VERZID"), VERZIDTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = CType(rows(0), VERZIDTable.VERZIDRow)
            Else
              row = CType(table.NewRow(), VERZIDTable.VERZIDRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              table.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Read and written through VERZID_Row with the same change check, so a write only happens
        ''' when the value differs.
        ''' </summary>
        Public Property VERZID() As String
          Get
            With Me.VERZID_Row
              Return .VALUEDB
            End With
          End Get
          Set(ByVal value As String)
            With Me.VERZID_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE of the VERZID child row.
        ''' </summary>
        Public ReadOnly Property VERZID_DESC() As String
          Get
            With Me.VERZID_Row
              Return .VALUE
            End With
          End Get
        End Property

        ''' <summary>
        ''' Lookup-or-create against the ZTRGICD child table, with the same PKEY and REFPKEY linkage
        ''' as the other child rows.
        ''' </summary>
        Public ReadOnly Property ZTRGICD_Row() As ZTRGICDTable.ZTRGICDRow
          Get
            Dim row As ZTRGICDTable.ZTRGICDRow
            Dim table As ZTRGICDTable = CType(MyBase.GetSafeChildTableProperties("ZTRGICD"), ZTRGICDTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = CType(rows(0), ZTRGICDTable.ZTRGICDRow)
            Else
              row = CType(table.NewRow(), ZTRGICDTable.ZTRGICDRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              table.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Backed by the ZTRGICD child row's VALUEDB; the setter mirrors the value into VALUE only
        ''' when it changed.
        ''' </summary>
        Public Property ZTRGICD() As String
          Get
            With Me.ZTRGICD_Row
              Return .VALUEDB
            End With
          End Get
          Set(ByVal value As String)
            With Me.ZTRGICD_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE of the ZTRGICD child row, which may create the row on first access.
        ''' </summary>
        Public ReadOnly Property ZTRGICD_DESC() As String
          Get
            With Me.ZTRGICD_Row
              Return .VALUE
            End With
          End Get
        End Property

      End Class

    End Class

#Region "Class BEARBEITERTable"
    ''' <summary>
    ''' Child table named "BEARBEITER" with PKEY, REFPKEY, IDX, VALUE and several VALUE* columns.
    ''' Its rows are typed as BEARBEITERRow.
    ''' </summary>
    Public Class BEARBEITERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Parameterless and protected; Clone uses it to build an empty copy with no parent table
      ''' attached.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BEARBEITER")
        ' AddColumns runs before InitClass, so InitClass already sees the full column set.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Used when the table belongs to a GEBO table. The parent is passed on to the base
      ''' constructor together with the table name.
      ''' </summary>
      Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
        MyBase.New("BEARBEITER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Creates a new instance through the protected constructor and lets InitClone fill it, so
      ''' the clone has the same type and columns.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BEARBEITERTable)
      End Function

      ''' <summary>
      ''' The columns are registered in a fixed order, PKEY first and VALUE1 last, and each one
      ''' comes from a read-only field of this instance.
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
      End Sub

      ''' <summary>
      ''' Each new row's primary key column is set to the row's own RowIdentifier, so a row has a
      ''' key even before a caller assigns one.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Wraps a new BEARBEITERRow in InitRow, so every row created by this method already has its
      ''' primary key filled in.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BEARBEITERRow(Me))
      End Function

      ''' <summary>
      ''' Reports BEARBEITERRow as the row type, matching what NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(BEARBEITERRow)
        End Get
      End Property

#Region "Row"
      ''' <summary>
      ''' Typed row over BEARBEITERTable. Each property reads or writes one column through the base
      ''' Get and Set, after casting _container to BEARBEITERTable.
      ''' </summary>
      Public Class BEARBEITERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BEARBEITERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' If the row's container is not a BEARBEITERTable, this CType throws InvalidCastException;
        ''' the same holds for every property of this row.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return [Get](Of String)(CType(_container, BEARBEITERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(CType(_container, BEARBEITERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(CType(_container, BEARBEITERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(CType(_container, BEARBEITERTable).REFPKEYColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' The only non-string column; the column default of 0 is given by IDXColumn.
        ''' </summary>
        Public Property IDX() As Int32
          Get
            Return [Get](Of Int32)(CType(_container, BEARBEITERTable).IDXColumn)
          End Get
          Set(ByVal Value As Int32)
            [Set](Of Int32)(CType(_container, BEARBEITERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](Of String)(CType(_container, BEARBEITERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(CType(_container, BEARBEITERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(CType(_container, BEARBEITERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(CType(_container, BEARBEITERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(CType(_container, BEARBEITERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(CType(_container, BEARBEITERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, BEARBEITERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(CType(_container, BEARBEITERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the column that the GEBO row's string properties read and compare against
        ''' before writing.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(CType(_container, BEARBEITERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(CType(_container, BEARBEITERTable).VALUEDBColumn, Value)
          End Set
        End Property

        Public Property VALUE1() As String
          Get
            Return [Get](Of String)(CType(_container, BEARBEITERTable).VALUE1Column)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(CType(_container, BEARBEITERTable).VALUE1Column, Value)
          End Set
        End Property

      End Class

#End Region

      ''' <summary>
      ''' Declares this table as SimpleText.
      ''' </summary>
      Public ReadOnly Overrides Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.SimpleText
        End Get
      End Property

      ''' <summary>
      ''' In Visual Basic, instance field initializers run right after the MyBase.New call and
      ''' before the rest of the constructor body, so these columns already exist when AddColumns
      ''' adds them.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' Unlike the string columns, which default to Nothing, IDX defaults to 0.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
      Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)

    End Class

#End Region

#Region "Class BEREICHSTRTable"
    ''' <summary>
    ''' Child table named "BEREICHSTR", built like BEARBEITERTable but without a VALUE1 column.
    ''' </summary>
    Public Class BEREICHSTRTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Protected Sub New()
        MyBase.New("BEREICHSTR")
        ' Columns are added before InitClass runs, in the same order as in BEARBEITERTable.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Attaches the table to a GEBO table through the base constructor, together with the table
      ''' name.
      ''' </summary>
      Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
        MyBase.New("BEREICHSTR", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Returns an empty BEREICHSTRTable built by the protected constructor and filled by
      ''' InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BEREICHSTRTable)
      End Function

      ''' <summary>
      ''' Registers eight columns; unlike BEARBEITERTable there is no VALUE1 column here.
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
      ''' Sets the primary key column to the row's RowIdentifier, giving every new row a key.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' New rows are always BEREICHSTRRow instances passed through InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BEREICHSTRRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(BEREICHSTRRow)
        End Get
      End Property

#Region "Row"
      ''' <summary>
      ''' Typed row over BEREICHSTRTable, with one property per column and the same cast of
      ''' _container as in BEARBEITERRow.
      ''' </summary>
      Public Class BEREICHSTRRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BEREICHSTRTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Reads and writes PKEY through the table's PKEYColumn, which is the column marked IsPKey.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return [Get](Of String)(CType(_container, BEREICHSTRTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(CType(_container, BEREICHSTRTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(CType(_container, BEREICHSTRTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(CType(_container, BEREICHSTRTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Int32
          Get
            Return [Get](Of Int32)(CType(_container, BEREICHSTRTable).IDXColumn)
          End Get
          Set(ByVal Value As Int32)
            [Set](Of Int32)(CType(_container, BEREICHSTRTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](Of String)(CType(_container, BEREICHSTRTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(CType(_container, BEREICHSTRTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(CType(_container, BEREICHSTRTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(CType(_container, BEREICHSTRTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(CType(_container, BEREICHSTRTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(CType(_container, BEREICHSTRTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, BEREICHSTRTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(CType(_container, BEREICHSTRTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB holds the stored value of the row, kept separately from VALUE.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(CType(_container, BEREICHSTRTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(CType(_container, BEREICHSTRTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class

#End Region

      ''' <summary>
      ''' Declares this table as SimpleText, like BEARBEITERTable.
      ''' </summary>
      Public ReadOnly Overrides Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.SimpleText
        End Get
      End Property

      ''' <summary>
      ''' As in BEARBEITERTable, these field initializers run before the constructor body, so
      ''' AddColumns never sees a Nothing column.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

    End Class

#End Region

    '++MIG210202
#Region "Class GEMIDTable"
    Partial Public Class GEMIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Builds the table named "GEMID", calling AddColumns before InitClass like the other tables
      ''' in this file.
      ''' </summary>
      Protected Sub New()
        MyBase.New("GEMID")
        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' GEMIDTable defines the same nine columns as BEARBEITERTable, including VALUE1, with PKEY
      ''' marked as the key and IDX defaulting to 0.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
      Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
    End Class
#End Region

  End Class

End Namespace
