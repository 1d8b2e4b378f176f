' Defines the LANDSL value table, nested in AKTEST08View, together with its typed row. Both
' constructors build and register the same eight columns, with PKEY flagged as primary key. The
' constructor that takes an AKTEST08Table passes it as parent, and AKTEST08Table.CreateChildTables
' calls it. A LANDSL row belongs to an AKTEST08 row through REFPKEY, which AKTEST08Row.LANDSL_Row
' matches against that row's PKEY. NewRow fills each new row's key from its row identifier; rows
' created through LANDSL_Row then get that key replaced by a GUID.
Imports PatConstants
Imports Lib04

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Collections.Generic

Namespace BaseTypes.PO.AKTE

  Partial Public Class AKTEST08View

  Public Class LANDSLTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' ValueTable, unlike AKTEST08Table, which reports ChildTable.
          Return enumTableKind.ValueTable
        End Get
      End Property

#Region "Columnproperties"

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' REFPKEY holds the PKEY of the owning AKTEST08 row; both the AKTEST08_LANDSL relation and
      ''' the index lookup in LANDSL_Row key on it.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' AKTEST08Row.LANDSL writes VALUE and VALUEDB together; VALUE is read back as LANDSL_DESC
      ''' and VALUEDB as LANDSL.
      ''' </summary>
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#End Region

#Region "Constructor/New/InitRow"

      ''' <summary>
      ''' Clone calls this constructor; it builds the same columns as the parent constructor but
      ''' passes no parent table to the base.
      ''' </summary>
      Protected Sub New()
        MyBase.New("LANDSL")

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()

        InitClass()

      End Sub

      ''' <summary>
      ''' Defines no child tables or relations of its own. The relation to AKTEST08 is created by
      ''' AKTEST08Table after this constructor returns.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEST08Table)
        MyBase.New("LANDSL", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        ' As in AKTEST08Table, the columns are registered in declaration order after the fields
        ' are assigned, and InitClass runs last.
        AddColumns()

        InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New LANDSLTable())
      End Function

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

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Gives each new row its RowIdentifier as key; LANDSL_Row overwrites that key with a GUID
        ' string for the rows it creates.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' LANDSL_Row calls this, then sets PKEY and REFPKEY and finally calls AddRow.
        Return InitRow(New LANDSLRow(Me))
      End Function

#End Region

#Region "Overrides"

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(LANDSLRow)
        End Get
      End Property

#End Region

#Region "Row"

      ''' <summary>
      ''' Typed row. Each property casts _container to LANDSLTable, so the row must belong to a
      ''' LANDSLTable; any other container throws InvalidCastException.
      ''' </summary>
      Public Class LANDSLRow
        Inherits ObroFen.Data.ModelRow

#Region "Row constructor"

        Public Sub New(ByVal table As LANDSLTable)
          MyBase.New(table)

        End Sub

#End Region

#Region "Properties"

        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, LANDSLTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, LANDSLTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, LANDSLTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, LANDSLTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, LANDSLTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, LANDSLTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, LANDSLTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, LANDSLTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, LANDSLTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, LANDSLTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, LANDSLTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, LANDSLTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, LANDSLTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, LANDSLTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](CType(_container, LANDSLTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            ' This setter writes VALUEDB alone. Unlike AKTEST08Row.LANDSL, it leaves VALUE
            ' untouched, so after a direct write LANDSL_DESC can differ from LANDSL.
            [Set](CType(_container, LANDSLTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

      End Class

#End Region

    End Class

  End Class

End Namespace
