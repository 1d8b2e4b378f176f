' Defines three detail tables of the VGAR model view, named FOBR, GRAFIKPRALGO and LANDSL. Each
' table pairs a fixed set of typed column objects with a nested row class whose properties read
' and write through those same column objects. A table is built in three steps: its name (and
' optionally the owning VGARTable) goes to the base constructor, AddColumns registers its columns,
' then InitClass runs. NewRow creates the typed row and passes it through InitRow, which writes
' the row's identifier into the primary-key column before the row is handed out. FOBR and
' GRAFIKPRALGO share one column layout; LANDSL extends it with two columns tagged through a
' ColFunction extended property, and PAERZGRUTable gets no members in this file.
Imports PatConstants
Imports ObroFen.Data

Namespace BaseTypes.P6.VGAR
Partial Public Class VGARView
  Inherits Global.ObroFen.Data.Specialized.ModelView

#Region "Class FOBRTable"
  Partial Public Class FOBRTable
    Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "FOBRColumns"
    ''' <summary>
    ''' Column fields are instance fields, so every table instance owns its own column objects. VB
    ''' runs these initializers after the base constructor call and before the rest of the
    ''' constructor body, which is why AddColumns can already register them. PKEY is the only column
    ''' flagged IsPKey, and every column gets an empty filter array.
    ''' </summary>
    Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
    ''' <summary>
    ''' IDX is the only non-string column here; it is declared with 0 as its default-value argument,
    ''' while the string columns pass Nothing.
    ''' </summary>
    Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
    Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
#End Region

#Region "Constructor"

    ''' <summary>
    ''' Creates the table with no parent. It is protected so that outside code goes through the
    ''' public constructor, while Clone can still build a fresh instance of the same type.
    ''' </summary>
    Protected Sub New()
      MyBase.New("FOBR")
      ' Columns are registered before InitClass, so whatever the base InitClass does already sees
      ' the full column set.
      AddColumns()
      InitClass()
    End Sub


    ''' <summary>
    ''' Used when the table sits under a VGARTable. The name passed here matches the one in the
    ''' protected constructor, so both construction paths produce a table with the same name.
    ''' </summary>
    Public Sub New(ByVal parentTable As VGARTable)
      MyBase.New("FOBR", parentTable)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Builds an empty instance through the protected constructor and lets the base InitClone fill
    ''' it. Because the new object is a FOBRTable, the clone's NewRow still produces FOBRRow
    ''' objects.
    ''' </summary>
    Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      Return InitClone(New FOBRTable)
    End Function

#End Region

#Region "Columns"
    ''' <summary>
    ''' Adds the column objects to the base collection in a fixed order: PKEY, REFPKEY, IDX, then
    ''' the VALUE columns. A new column field that has no matching Add call here stays out of the
    ''' base Columns collection, even though the row class could still reference it.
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
    ''' The row's RowIdentifier is copied into the column the base reports as PrimaryKeyColumn. As a
    ''' result, each row coming from NewRow starts with a key equal to its identifier instead of the
    ''' column's declared default.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
#End Region

#Region "Class FOBRRow"
    ''' <summary>
    ''' Typed row for FOBR. Each property casts the row's _container to FOBRTable and goes through
    ''' that table instance's column object. If the container is any other type, CType throws
    ''' InvalidCastException on the first property access.
    ''' </summary>
    Public Class FOBRRow
      Inherits Global.ObroFen.Data.ModelRow
      Public Sub New(ByVal table As FOBRTable)
        MyBase.New(table)
      End Sub


#Region "Region properties"
      ''' <summary>
      ''' PKEY is normally already filled by InitRow when the row arrives from NewRow. Setting it
      ''' here overwrites that identifier-based value.
      ''' </summary>
      Public Property PKEY() As String
        Get
          Return [Get](Of String)(CType(_container, FOBRTable).PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, FOBRTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return [Get](Of String)(CType(_container, FOBRTable).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, FOBRTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' IDX goes through Get(Of Integer), matching the Integer column. For example, assigning 3
      ''' stores 3 in the owning table's IDXColumn, and the getter reads it back from the same
      ''' column.
      ''' </summary>
      Public Property IDX() As Integer
        Get
          Return [Get](Of Integer)(CType(_container, FOBRTable).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, FOBRTable).IDXColumn, value)
        End Set
      End Property


      Public Property VALUE() As String
        Get
          Return [Get](Of String)(CType(_container, FOBRTable).VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, FOBRTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, FOBRTable).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, FOBRTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, FOBRTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, FOBRTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, FOBRTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, FOBRTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, FOBRTable).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, FOBRTable).VALUEDBColumn, value)
        End Set
      End Property
#End Region

    End Class
#End Region

    ''' <summary>
    ''' Factory for rows of this table. It constructs a FOBRRow bound to Me, then runs InitRow so
    ''' the key is set before the caller sees the row.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New FOBRRow(Me))
    End Function

    ''' <summary>
    ''' Reports FOBRRow, the same type NewRow constructs.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(FOBRRow)
      End Get
    End Property

    ''' <summary>
    ''' Classifies FOBR as a Detail table for the base framework.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.Detail
      End Get
    End Property

  End Class
#End Region

#Region "Class GRAFIKPRALGOTable"
  ''' <summary>
  ''' Same layout and construction sequence as FOBRTable, registered under the table name
  ''' GRAFIKPRALGO.
  ''' </summary>
  Public Class GRAFIKPRALGOTable
    Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "GRAFIKPRALGOColumns"
    ''' <summary>
    ''' These column objects belong to GRAFIKPRALGOTable instances only. A GRAFIKPRALGORow therefore
    ''' cannot read through FOBRTable's columns even though the names match.
    ''' </summary>
    Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
    Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
    Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
#End Region

#Region "Constructor"

    ''' <summary>
    ''' Protected parameterless path, reached from Clone.
    ''' </summary>
    Protected Sub New()
      MyBase.New("GRAFIKPRALGO")
      AddColumns()
      InitClass()
    End Sub


    ''' <summary>
    ''' Public path with the parent VGARTable; it uses the same table name as the protected
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal parentTable As VGARTable)
      MyBase.New("GRAFIKPRALGO", parentTable)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' The clone is built as a GRAFIKPRALGOTable, so its rows stay GRAFIKPRALGORow.
    ''' </summary>
    Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      Return InitClone(New GRAFIKPRALGOTable)
    End Function

#End Region

#Region "Columns"
    ''' <summary>
    ''' Same eight columns in the same order as FOBR.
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
    ''' Seeds the key column with the row's RowIdentifier, as the other two tables do.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
#End Region

#Region "Class GRAFIKPRALGORow"
    ''' <summary>
    ''' Every property casts _container to GRAFIKPRALGOTable. A row attached to another table type
    ''' fails with InvalidCastException.
    ''' </summary>
    Public Class GRAFIKPRALGORow
      Inherits Global.ObroFen.Data.ModelRow
      Public Sub New(ByVal table As GRAFIKPRALGOTable)
        MyBase.New(table)
      End Sub


#Region "Region properties"
      Public Property PKEY() As String
        Get
          Return [Get](Of String)(CType(_container, GRAFIKPRALGOTable).PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, GRAFIKPRALGOTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return [Get](Of String)(CType(_container, GRAFIKPRALGOTable).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, GRAFIKPRALGOTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Integer-typed access to IDX; the other properties of this row are strings.
      ''' </summary>
      Public Property IDX() As Integer
        Get
          Return [Get](Of Integer)(CType(_container, GRAFIKPRALGOTable).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, GRAFIKPRALGOTable).IDXColumn, value)
        End Set
      End Property


      Public Property VALUE() As String
        Get
          Return [Get](Of String)(CType(_container, GRAFIKPRALGOTable).VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, GRAFIKPRALGOTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, GRAFIKPRALGOTable).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, GRAFIKPRALGOTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, GRAFIKPRALGOTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, GRAFIKPRALGOTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, GRAFIKPRALGOTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, GRAFIKPRALGOTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, GRAFIKPRALGOTable).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, GRAFIKPRALGOTable).VALUEDBColumn, value)
        End Set
      End Property
#End Region

    End Class
#End Region

    ''' <summary>
    ''' Creates a GRAFIKPRALGORow for this table and runs it through InitRow before returning it.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New GRAFIKPRALGORow(Me))
    End Function

    ''' <summary>
    ''' Matches the row type created by NewRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(GRAFIKPRALGORow)
      End Get
    End Property

    ''' <summary>
    ''' Detail classification, as for FOBR and LANDSL.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.Detail
      End Get
    End Property

  End Class
#End Region

#Region "Class LANDSLTable"
  ''' <summary>
  ''' Extends the shared eight-column layout with VALUE1 and VALUE2, giving ten columns in all.
  ''' </summary>
  Public Class LANDSLTable
    Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "LANDSLColumns"
    Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
    Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
    Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
    ''' <summary>
    ''' VALUE1 and VALUE2 exist only on LANDSL. Like the other string columns, they default to
    ''' Nothing and carry empty filter arrays.
    ''' </summary>
    Public ReadOnly VALUE1Column As New Generic.ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUE2Column As New Generic.ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
#End Region

#Region "Constructor"

    ''' <summary>
    ''' Protected constructor used by Clone; it runs the same AddColumns-then-InitClass sequence, so
    ''' clones also get the ColFunction tags.
    ''' </summary>
    Protected Sub New()
      MyBase.New("LANDSL")
      AddColumns()
      InitClass()
    End Sub


    ''' <summary>
    ''' Public constructor with the parent VGARTable.
    ''' </summary>
    Public Sub New(ByVal parentTable As VGARTable)
      MyBase.New("LANDSL", parentTable)
      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      Return InitClone(New LANDSLTable)
    End Function

#End Region

#Region "Columns"
    ''' <summary>
    ''' Registers the shared eight columns first, then VALUE1 and VALUE2. Each of those two is
    ''' tagged in its ExtendedProperties right after being added.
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
      MyBase.Columns.Add(VALUE1Column)
      ' Stores a ColFunction tag on the VALUE1 column object. Nothing in this class reads it back.
      VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
      MyBase.Columns.Add(VALUE2Column)
      ' VALUE2 gets its own ColFunction tag in the same way. The tag lives on this table
      ' instance's column object, because column fields are per instance.
      VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
    End Sub

    ''' <summary>
    ''' Writes RowIdentifier into the primary-key column, so a new LANDSL row has a key before any
    ''' caller sets one.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
#End Region

#Region "Class LANDSLRow"
    ''' <summary>
    ''' Typed row for LANDSL, with the eight shared properties plus VALUE1 and VALUE2. All of them
    ''' cast _container to LANDSLTable.
    ''' </summary>
    Public Class LANDSLRow
      Inherits Global.ObroFen.Data.ModelRow
      Public Sub New(ByVal table As LANDSLTable)
        MyBase.New(table)
      End Sub


#Region "Region properties"
      Public Property PKEY() As String
        Get
          Return [Get](Of String)(CType(_container, LANDSLTable).PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, LANDSLTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return [Get](Of String)(CType(_container, LANDSLTable).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, LANDSLTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX() As Integer
        Get
          Return [Get](Of Integer)(CType(_container, LANDSLTable).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, LANDSLTable).IDXColumn, value)
        End Set
      End Property


      Public Property VALUE() As String
        Get
          Return [Get](Of String)(CType(_container, LANDSLTable).VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, LANDSLTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, LANDSLTable).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, LANDSLTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, LANDSLTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, LANDSLTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, LANDSLTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, LANDSLTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, LANDSLTable).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, LANDSLTable).VALUEDBColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Reads and writes the tagged VALUE1 column. The ColFunction tag sits on the column, not on
      ''' the row value.
      ''' </summary>
      Public Property VALUE1() As String
        Get
          Return [Get](Of String)(CType(_container, LANDSLTable).VALUE1Column)
        End Get
        Set(value As String)
          [Set](CType(_container, LANDSLTable).VALUE1Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Reads and writes the tagged VALUE2 column through the owning LANDSLTable instance.
      ''' </summary>
      Public Property VALUE2() As String
        Get
          Return [Get](Of String)(CType(_container, LANDSLTable).VALUE2Column)
        End Get
        Set(value As String)
          [Set](CType(_container, LANDSLTable).VALUE2Column, value)
        End Set
      End Property
#End Region

    End Class
#End Region

    ''' <summary>
    ''' Creates a LANDSLRow bound to this table and passes it through InitRow to set its key.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New LANDSLRow(Me))
    End Function

    ''' <summary>
    ''' Matches the LANDSLRow type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(LANDSLRow)
      End Get
    End Property

    ''' <summary>
    ''' LANDSL is also classified as a Detail table.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.Detail
      End Get
    End Property

  End Class
#End Region

#Region "Class PAERZGRUTable"
  Partial Public Class PAERZGRUTable
    Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "PAERZGRUColumns"
#End Region

  End Class
#End Region

End Class
End Namespace
