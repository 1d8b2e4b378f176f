Imports System.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.IDSF
  Partial Public Class BV_GERVBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Contructors"

    ''' <summary>
    ''' Constructor of BV_GERVBER-table
    ''' </summary>
    Public Sub New(mt As BV_GERVBERTable)
      MyBase.New("IDSF_BV_GERVBER", mt)
    End Sub

    ''' <summary>
    ''' Constructor of IDSF-rowview referenced by the BV_GERVBER-table
    ''' </summary>
    Public Sub New(parentRow As IDSFView.IDSFRowView, relation As ModelRelation)
      MyBase.New("IDSF_BV_GERVBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Constructor of IDSF-row referenced by the BV_GERVBER-table
    ''' </summary>
    Public Sub New(parentRow As IDSFView.IDSFTable.IDSFRow, relation As ModelRelation)
      MyBase.New("IDSF_BV_GERVBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Constructor of BV_GERVBER-rowview
    ''' </summary>
    Public Sub New(parentRow As BV_GERVBERRowView, relation As ModelRelation)
      MyBase.New("IDSF_BV_GERVBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Constructor of BV_GERVBER-row
    ''' </summary>
    Public Sub New(parentRow As BV_GERVBERTable.BV_GERVBERRow, relation As ModelRelation)
      MyBase.New("IDSF_BV_GERVBER", parentRow, relation)
    End Sub

#End Region

#Region "ColumnsProperties"

    Protected _GERVBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _GERVBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _GERVBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _GERVBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _GERVBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _GERVLDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _GERVLDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _GERVLDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _GERVLDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _GERVLDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _GERVLDBER_VALUE1Column As ModelColumn(Of String, String)
    Protected _GERVLDBER_VALUE2Column As ModelColumn(Of String, String)
    Protected _GERVINSTANZBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _GERVINSTANZBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _GERVINSTANZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _GERVINSTANZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _GERVINSTANZBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _GERARTBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _GERARTBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _GERARTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _GERARTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _GERARTBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _GERVGERICHTBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _GERVGERICHTBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _GERVGERICHTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _GERVGERICHTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _GERVGERICHTBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _GERVKATEGORIEBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _GERVKATEGORIEBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _GERVKATEGORIEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _GERVKATEGORIEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _GERVKATEGORIEBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>IDSF_BV_GERVBER.GERVBER_VALUE-ModelColumn</summary>
    Public ReadOnly Property GERVBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _GERVBER_VALUEColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVBER_VALUEFIC-ModelColumn</summary>
    Public ReadOnly Property GERVBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _GERVBER_VALUEFICColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVBER_VALUEQMODE-ModelColumn</summary>
    Public ReadOnly Property GERVBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _GERVBER_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVBER_VALUEINFOCONDPARAM-ModelColumn</summary>
    Public ReadOnly Property GERVBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _GERVBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVBER_VALUEDB-ModelColumn</summary>
    Public ReadOnly Property GERVBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _GERVBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVLDBER_VALUE-ModelColumn</summary>
    Public ReadOnly Property GERVLDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _GERVLDBER_VALUEColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVLDBER_VALUEFIC-ModelColumn</summary>
    Public ReadOnly Property GERVLDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _GERVLDBER_VALUEFICColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVLDBER_VALUEQMODE-ModelColumn</summary>
    Public ReadOnly Property GERVLDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _GERVLDBER_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVLDBER_VALUEINFOCONDPARAM-ModelColumn</summary>
    Public ReadOnly Property GERVLDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _GERVLDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVLDBER_VALUEDB-ModelColumn</summary>
    Public ReadOnly Property GERVLDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _GERVLDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVLDBER_VALUE1-ModelColumn</summary>
    Public ReadOnly Property GERVLDBER_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _GERVLDBER_VALUE1Column
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVLDBER_VALUE2-ModelColumn</summary>
    Public ReadOnly Property GERVLDBER_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return _GERVLDBER_VALUE2Column
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVINSTANZBER_VALUE-ModelColumn</summary>
    Public ReadOnly Property GERVINSTANZBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _GERVINSTANZBER_VALUEColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVINSTANZBER_VALUEFIC-ModelColumn</summary>
    Public ReadOnly Property GERVINSTANZBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _GERVINSTANZBER_VALUEFICColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVINSTANZBER_VALUEQMODE-ModelColumn</summary>
    Public ReadOnly Property GERVINSTANZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _GERVINSTANZBER_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVINSTANZBER_VALUEINFOCONDPARAM-ModelColumn</summary>
    Public ReadOnly Property GERVINSTANZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _GERVINSTANZBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVINSTANZBER_VALUEDB-ModelColumn</summary>
    Public ReadOnly Property GERVINSTANZBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _GERVINSTANZBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERARTBER_VALUE-ModelColumn</summary>
    Public ReadOnly Property GERARTBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _GERARTBER_VALUEColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERARTBER_VALUEFIC-ModelColumn</summary>
    Public ReadOnly Property GERARTBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _GERARTBER_VALUEFICColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERARTBER_VALUEQMODE-ModelColumn</summary>
    Public ReadOnly Property GERARTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _GERARTBER_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERARTBER_VALUEINFOCONDPARAM-ModelColumn</summary>
    Public ReadOnly Property GERARTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _GERARTBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERARTBER_VALUEDB-ModelColumn</summary>
    Public ReadOnly Property GERARTBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _GERARTBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVGERICHTBER_VALUE-ModelColumn</summary>
    Public ReadOnly Property GERVGERICHTBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _GERVGERICHTBER_VALUEColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVGERICHTBER_VALUEFIC-ModelColumn</summary>
    Public ReadOnly Property GERVGERICHTBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _GERVGERICHTBER_VALUEFICColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVGERICHTBER_VALUEQMODE-ModelColumn</summary>
    Public ReadOnly Property GERVGERICHTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _GERVGERICHTBER_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVGERICHTBER_VALUEINFOCONDPARAM-ModelColumn</summary>
    Public ReadOnly Property GERVGERICHTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _GERVGERICHTBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVGERICHTBER_VALUEDB-ModelColumn</summary>
    Public ReadOnly Property GERVGERICHTBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _GERVGERICHTBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVKATEGORIEBER_VALUE-ModelColumn</summary>
    Public ReadOnly Property GERVKATEGORIEBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _GERVKATEGORIEBER_VALUEColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVKATEGORIEBER_VALUEFIC-ModelColumn</summary>
    Public ReadOnly Property GERVKATEGORIEBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _GERVKATEGORIEBER_VALUEFICColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVKATEGORIEBER_VALUEQMODE-ModelColumn</summary>
    Public ReadOnly Property GERVKATEGORIEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _GERVKATEGORIEBER_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVKATEGORIEBER_VALUEINFOCONDPARAM-ModelColumn</summary>
    Public ReadOnly Property GERVKATEGORIEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _GERVKATEGORIEBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>IDSF_BV_GERVBER.GERVKATEGORIEBER_VALUEDB-ModelColumn</summary>
    Public ReadOnly Property GERVKATEGORIEBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _GERVKATEGORIEBER_VALUEDBColumn
      End Get
    End Property


#End Region


#Region "CreateColumns"

    ''' <summary>
    ''' Creates view-columns for model-columns of the underlyingtable-children
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      'Access child-tables
      Dim GERVBERTable As GERVBERTable = DirectCast(_tables("GERVBER"), GERVBERTable)
      Dim GERVLDBERTable As GERVLDBERTable = DirectCast(_tables("GERVLDBER"), GERVLDBERTable)
      Dim GERVINSTANZBERTable As GERVINSTANZBERTable = DirectCast(_tables("GERVINSTANZBER"), GERVINSTANZBERTable)
      Dim GERARTBERTable As GERARTBERTable = DirectCast(_tables("GERARTBER"), GERARTBERTable)
      Dim GERVGERICHTBERTable As GERVGERICHTBERTable = DirectCast(_tables("GERVGERICHTBER"), GERVGERICHTBERTable)
      Dim GERVKATEGORIEBERTable As GERVKATEGORIEBERTable = DirectCast(_tables("GERVKATEGORIEBER"), GERVKATEGORIEBERTable)

      'Add ViewColumns for referencing (one-to-one) child-tables

      'Referenced GERVBER-table
      _GERVBER_VALUEColumn = New ModelColumn(Of String, String)("GERVBER_VALUE", GERVBERTable.VALUEColumn)
      Columns.Add(_GERVBER_VALUEColumn)
      _GERVBER_VALUEFICColumn = New ModelColumn(Of String, String)("GERVBER_VALUEFIC", GERVBERTable.VALUEFICColumn)
      Columns.Add(_GERVBER_VALUEFICColumn)
      _GERVBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GERVBER_VALUEQMODE", GERVBERTable.VALUEQMODEColumn)
      Columns.Add(_GERVBER_VALUEQMODEColumn)
      _GERVBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GERVBER_VALUEINFOCONDPARAM", GERVBERTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_GERVBER_VALUEINFOCONDPARAMColumn)
      _GERVBER_VALUEDBColumn = New ModelColumn(Of String, String)("GERVBER_VALUEDB", GERVBERTable.VALUEDBColumn)
      Columns.Add(_GERVBER_VALUEDBColumn)

      'Referenced GERVLDBER-table
      _GERVLDBER_VALUEColumn = New ModelColumn(Of String, String)("GERVLDBER_VALUE", GERVLDBERTable.VALUEColumn)
      Columns.Add(_GERVLDBER_VALUEColumn)
      _GERVLDBER_VALUEFICColumn = New ModelColumn(Of String, String)("GERVLDBER_VALUEFIC", GERVLDBERTable.VALUEFICColumn)
      Columns.Add(_GERVLDBER_VALUEFICColumn)
      _GERVLDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GERVLDBER_VALUEQMODE", GERVLDBERTable.VALUEQMODEColumn)
      Columns.Add(_GERVLDBER_VALUEQMODEColumn)
      _GERVLDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GERVLDBER_VALUEINFOCONDPARAM", GERVLDBERTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_GERVLDBER_VALUEINFOCONDPARAMColumn)
      _GERVLDBER_VALUEDBColumn = New ModelColumn(Of String, String)("GERVLDBER_VALUEDB", GERVLDBERTable.VALUEDBColumn)
      Columns.Add(_GERVLDBER_VALUEDBColumn)
      _GERVLDBER_VALUE1Column = New ModelColumn(Of String, String)("GERVLDBER_VALUE1", GERVLDBERTable.VALUE1Column)
      Columns.Add(_GERVLDBER_VALUE1Column)
      _GERVLDBER_VALUE2Column = New ModelColumn(Of String, String)("GERVLDBER_VALUE2", GERVLDBERTable.VALUE2Column)
      Columns.Add(_GERVLDBER_VALUE2Column)

      'Referenced GERVINSTANZBER-table
      _GERVINSTANZBER_VALUEColumn = New ModelColumn(Of String, String)("GERVINSTANZBER_VALUE", GERVINSTANZBERTable.VALUEColumn)
      Columns.Add(_GERVINSTANZBER_VALUEColumn)
      _GERVINSTANZBER_VALUEFICColumn = New ModelColumn(Of String, String)("GERVINSTANZBER_VALUEFIC", GERVINSTANZBERTable.VALUEFICColumn)
      Columns.Add(_GERVINSTANZBER_VALUEFICColumn)
      _GERVINSTANZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GERVINSTANZBER_VALUEQMODE", GERVINSTANZBERTable.VALUEQMODEColumn)
      Columns.Add(_GERVINSTANZBER_VALUEQMODEColumn)
      _GERVINSTANZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GERVINSTANZBER_VALUEINFOCONDPARAM", GERVINSTANZBERTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_GERVINSTANZBER_VALUEINFOCONDPARAMColumn)
      _GERVINSTANZBER_VALUEDBColumn = New ModelColumn(Of String, String)("GERVINSTANZBER_VALUEDB", GERVINSTANZBERTable.VALUEDBColumn)
      Columns.Add(_GERVINSTANZBER_VALUEDBColumn)

      'Referenced GERARTBER-table
      _GERARTBER_VALUEColumn = New ModelColumn(Of String, String)("GERARTBER_VALUE", GERARTBERTable.VALUEColumn)
      Columns.Add(_GERARTBER_VALUEColumn)
      _GERARTBER_VALUEFICColumn = New ModelColumn(Of String, String)("GERARTBER_VALUEFIC", GERARTBERTable.VALUEFICColumn)
      Columns.Add(_GERARTBER_VALUEFICColumn)
      _GERARTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GERARTBER_VALUEQMODE", GERARTBERTable.VALUEQMODEColumn)
      Columns.Add(_GERARTBER_VALUEQMODEColumn)
      _GERARTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GERARTBER_VALUEINFOCONDPARAM", GERARTBERTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_GERARTBER_VALUEINFOCONDPARAMColumn)
      _GERARTBER_VALUEDBColumn = New ModelColumn(Of String, String)("GERARTBER_VALUEDB", GERARTBERTable.VALUEDBColumn)
      Columns.Add(_GERARTBER_VALUEDBColumn)

      'Referenced GERVGERICHTBER-table
      _GERVGERICHTBER_VALUEColumn = New ModelColumn(Of String, String)("GERVGERICHTBER_VALUE", GERVGERICHTBERTable.VALUEColumn)
      Columns.Add(_GERVGERICHTBER_VALUEColumn)
      _GERVGERICHTBER_VALUEFICColumn = New ModelColumn(Of String, String)("GERVGERICHTBER_VALUEFIC", GERVGERICHTBERTable.VALUEFICColumn)
      Columns.Add(_GERVGERICHTBER_VALUEFICColumn)
      _GERVGERICHTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GERVGERICHTBER_VALUEQMODE", GERVGERICHTBERTable.VALUEQMODEColumn)
      Columns.Add(_GERVGERICHTBER_VALUEQMODEColumn)
      _GERVGERICHTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GERVGERICHTBER_VALUEINFOCONDPARAM", GERVGERICHTBERTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_GERVGERICHTBER_VALUEINFOCONDPARAMColumn)
      _GERVGERICHTBER_VALUEDBColumn = New ModelColumn(Of String, String)("GERVGERICHTBER_VALUEDB", GERVGERICHTBERTable.VALUEDBColumn)
      Columns.Add(_GERVGERICHTBER_VALUEDBColumn)

      'Referenced GERVKATEGORIEBER-table
      _GERVKATEGORIEBER_VALUEColumn = New ModelColumn(Of String, String)("GERVKATEGORIEBER_VALUE", GERVKATEGORIEBERTable.VALUEColumn)
      Columns.Add(_GERVKATEGORIEBER_VALUEColumn)
      _GERVKATEGORIEBER_VALUEFICColumn = New ModelColumn(Of String, String)("GERVKATEGORIEBER_VALUEFIC", GERVKATEGORIEBERTable.VALUEFICColumn)
      Columns.Add(_GERVKATEGORIEBER_VALUEFICColumn)
      _GERVKATEGORIEBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GERVKATEGORIEBER_VALUEQMODE", GERVKATEGORIEBERTable.VALUEQMODEColumn)
      Columns.Add(_GERVKATEGORIEBER_VALUEQMODEColumn)
      _GERVKATEGORIEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GERVKATEGORIEBER_VALUEINFOCONDPARAM", GERVKATEGORIEBERTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_GERVKATEGORIEBER_VALUEINFOCONDPARAMColumn)
      _GERVKATEGORIEBER_VALUEDBColumn = New ModelColumn(Of String, String)("GERVKATEGORIEBER_VALUEDB", GERVKATEGORIEBERTable.VALUEDBColumn)
      Columns.Add(_GERVKATEGORIEBER_VALUEDBColumn)


    End Sub

#End Region '"CreateColumns"

#Region "CreateRowInstance"

    ''' <summary>
    ''' Creates a new row-instance for the view
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New BV_GERVBERRowView(Me, DirectCast(innerRow, BV_GERVBERTable.BV_GERVBERRow))
    End Function
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(BV_GERVBERRowView)
      End Get
    End Property


#End Region '"CreateRowInstance"

#Region "BV_GERVBERTable"

    ''' <summary>
    ''' Table-class for BV_GERVBER
    ''' </summary>
    Public Class BV_GERVBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")

#End Region '"Columns"

#Region "Constructors"

      Protected Sub New()
        MyBase.New("BV_GERVBER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As IDSFView.IDSFTable)
        MyBase.New("BV_GERVBER", parentTable)
        AddColumns()
        CreateChildTables()
        CreateRelation("BV_GERVBER_GERVBER", Columns.Column("PKEY"), Column("GERVBER", "REFPKEY"), True)
        CreateRelation("BV_GERVBER_GERVLDBER", Columns.Column("PKEY"), Column("GERVLDBER", "REFPKEY"), True)
        CreateRelation("BV_GERVBER_GERVINSTANZBER", Columns.Column("PKEY"), Column("GERVINSTANZBER", "REFPKEY"), True)
        CreateRelation("BV_GERVBER_GERARTBER", Columns.Column("PKEY"), Column("GERARTBER", "REFPKEY"), True)
        CreateRelation("BV_GERVBER_GERVGERICHTBER", Columns.Column("PKEY"), Column("GERVGERICHTBER", "REFPKEY"), True)
        CreateRelation("BV_GERVBER_GERVKATEGORIEBER", Columns.Column("PKEY"), Column("GERVKATEGORIEBER", "REFPKEY"), True)
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BV_GERVBERTable())
      End Function

#End Region '"Constructors"

#Region "Initialization"

      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
      End Sub

      Protected Overridable Sub CreateChildTables()
        Dim gervberChild As New GERVBERTable(Me)
        Dim gervldberChild As New GERVLDBERTable(Me)
        Dim gervinstanzberChild As New GERVINSTANZBERTable(Me)
        Dim gerartberChild As New GERARTBERTable(Me)
        Dim gervgerichtberChild As New GERVGERICHTBERTable(Me)
        Dim gervkategorieberChild As New GERVKATEGORIEBERTable(Me)
      End Sub

      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
        Dim view As ModelView
        If parentRow Is Nothing Then
          view = New BV_GERVBERView(Me)
        ElseIf TypeOf parentRow Is IDSFView.IDSFRowView Then
          view = New BV_GERVBERView(DirectCast(parentRow, IDSFView.IDSFRowView), parentRelation)
        ElseIf TypeOf parentRow Is IDSFView.IDSFTable.IDSFRow Then
          view = New BV_GERVBERView(DirectCast(parentRow, IDSFView.IDSFTable.IDSFRow), parentRelation)
        ElseIf TypeOf parentRow Is BV_GERVBERRowView Then
          view = New BV_GERVBERView(DirectCast(parentRow, BV_GERVBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_GERVBERRow Then
          view = New BV_GERVBERView(DirectCast(parentRow, BV_GERVBERRow), parentRelation)
        Else
          view = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return view
      End Function

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_GERVBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BV_GERVBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Master
        End Get
      End Property

#End Region '"Initialization"

      ''' <summary>
      ''' ROW-Class for BV_GERVBERTable
      ''' </summary>
      Public Class BV_GERVBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BV_GERVBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, BV_GERVBERTable).PKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, BV_GERVBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, BV_GERVBERTable).REFPKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, BV_GERVBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, BV_GERVBERTable).IDXColumn)
          End Get
          Set
            [Set](DirectCast(_container, BV_GERVBERTable).IDXColumn, Value)
          End Set
        End Property

        ''' <summary>Referenced (one-to-one) GERVBER-row, created on first access</summary>
        Public ReadOnly Property GERVBER_Row As GERVBERTable.GERVBERRow
          Get
            Dim row As GERVBERTable.GERVBERRow
            Dim childTable As GERVBERTable = DirectCast(GetSafeChildTableProperties("GERVBER"), GERVBERTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), GERVBERTable.GERVBERRow)
            Else
              row = DirectCast(childTable.NewRow(), GERVBERTable.GERVBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        Public Property GERV As String
          Get
            Return GERVBER_Row.VALUEDB
          End Get
          Set
            With GERVBER_Row
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property GERV_DESC As String
          Get
            Return GERVBER_Row.VALUE
          End Get
        End Property

        ''' <summary>Referenced (one-to-one) GERVLDBER-row, created on first access</summary>
        Public ReadOnly Property GERVLDBER_Row As GERVLDBERTable.GERVLDBERRow
          Get
            Dim row As GERVLDBERTable.GERVLDBERRow
            Dim childTable As GERVLDBERTable = DirectCast(GetSafeChildTableProperties("GERVLDBER"), GERVLDBERTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), GERVLDBERTable.GERVLDBERRow)
            Else
              row = DirectCast(childTable.NewRow(), GERVLDBERTable.GERVLDBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        Public Property GERVLD As String
          Get
            Return GERVLDBER_Row.VALUEDB
          End Get
          Set
            With GERVLDBER_Row
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property GERVLD_DESC As String
          Get
            Return GERVLDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>Referenced (one-to-one) GERVINSTANZBER-row, created on first access</summary>
        Public ReadOnly Property GERVINSTANZBER_Row As GERVINSTANZBERTable.GERVINSTANZBERRow
          Get
            Dim row As GERVINSTANZBERTable.GERVINSTANZBERRow
            Dim childTable As GERVINSTANZBERTable = DirectCast(GetSafeChildTableProperties("GERVINSTANZBER"), GERVINSTANZBERTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), GERVINSTANZBERTable.GERVINSTANZBERRow)
            Else
              row = DirectCast(childTable.NewRow(), GERVINSTANZBERTable.GERVINSTANZBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        Public Property GERVINSTANZ As String
          Get
            Return GERVINSTANZBER_Row.VALUEDB
          End Get
          Set
            With GERVINSTANZBER_Row
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property GERVINSTANZ_DESC As String
          Get
            Return GERVINSTANZBER_Row.VALUE
          End Get
        End Property

        ''' <summary>Referenced (one-to-one) GERARTBER-row, created on first access</summary>
        Public ReadOnly Property GERARTBER_Row As GERARTBERTable.GERARTBERRow
          Get
            Dim row As GERARTBERTable.GERARTBERRow
            Dim childTable As GERARTBERTable = DirectCast(GetSafeChildTableProperties("GERARTBER"), GERARTBERTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), GERARTBERTable.GERARTBERRow)
            Else
              row = DirectCast(childTable.NewRow(), GERARTBERTable.GERARTBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        Public Property GERART As String
          Get
            Return GERARTBER_Row.VALUEDB
          End Get
          Set
            With GERARTBER_Row
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property GERART_DESC As String
          Get
            Return GERARTBER_Row.VALUE
          End Get
        End Property

        ''' <summary>Referenced (one-to-one) GERVGERICHTBER-row, created on first access</summary>
        Public ReadOnly Property GERVGERICHTBER_Row As GERVGERICHTBERTable.GERVGERICHTBERRow
          Get
            Dim row As GERVGERICHTBERTable.GERVGERICHTBERRow
            Dim childTable As GERVGERICHTBERTable = DirectCast(GetSafeChildTableProperties("GERVGERICHTBER"), GERVGERICHTBERTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), GERVGERICHTBERTable.GERVGERICHTBERRow)
            Else
              row = DirectCast(childTable.NewRow(), GERVGERICHTBERTable.GERVGERICHTBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        Public Property GERVGERICHT As String
          Get
            Return GERVGERICHTBER_Row.VALUEDB
          End Get
          Set
            With GERVGERICHTBER_Row
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property GERVGERICHT_DESC As String
          Get
            Return GERVGERICHTBER_Row.VALUE
          End Get
        End Property

        ''' <summary>Referenced (one-to-one) GERVKATEGORIEBER-row, created on first access</summary>
        Public ReadOnly Property GERVKATEGORIEBER_Row As GERVKATEGORIEBERTable.GERVKATEGORIEBERRow
          Get
            Dim row As GERVKATEGORIEBERTable.GERVKATEGORIEBERRow
            Dim childTable As GERVKATEGORIEBERTable = DirectCast(GetSafeChildTableProperties("GERVKATEGORIEBER"), GERVKATEGORIEBERTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), GERVKATEGORIEBERTable.GERVKATEGORIEBERRow)
            Else
              row = DirectCast(childTable.NewRow(), GERVKATEGORIEBERTable.GERVKATEGORIEBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        Public Property GERVKATEGORIE As String
          Get
            Return GERVKATEGORIEBER_Row.VALUEDB
          End Get
          Set
            With GERVKATEGORIEBER_Row
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property GERVKATEGORIE_DESC As String
          Get
            Return GERVKATEGORIEBER_Row.VALUE
          End Get
        End Property

      End Class '"BV_GERVBERRow"

    End Class '"BV_GERVBERTable"

    ''' <summary>
    ''' ROW-View-Class for BV_GERVBERView
    ''' </summary>
    Partial Public Class BV_GERVBERRowView
      Inherits ModelRowView

#Region "Columns"


      <DisplayName("GERVBER_DESC")>
      Public Property GERVBER_VALUE As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVBER_VALUEColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVBER_VALUEColumn, Value)
        End Set
      End Property

      <DisplayName("GERVBER_VALUEFIC")>
      Public Property GERVBER_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVBER_VALUEFICColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVBER_VALUEFICColumn, Value)
        End Set
      End Property

      <DisplayName("GERVBER_VALUEQMODE")>
      Public Property GERVBER_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVBER_VALUEQMODEColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <DisplayName("GERVBER_VALUEINFOCONDPARAM")>
      Public Property GERVBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      <DisplayName("GERVBER")>
      Public Property GERVBER_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVBER_VALUEDBColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVBER_VALUEDBColumn, Value)
        End Set
      End Property

      <DisplayName("GERVLDBER_DESC")>
      Public Property GERVLDBER_VALUE As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVLDBER_VALUEColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVLDBER_VALUEColumn, Value)
        End Set
      End Property

      <DisplayName("GERVLDBER_VALUEFIC")>
      Public Property GERVLDBER_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVLDBER_VALUEFICColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVLDBER_VALUEFICColumn, Value)
        End Set
      End Property

      <DisplayName("GERVLDBER_VALUEQMODE")>
      Public Property GERVLDBER_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVLDBER_VALUEQMODEColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVLDBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <DisplayName("GERVLDBER_VALUEINFOCONDPARAM")>
      Public Property GERVLDBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVLDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVLDBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      <DisplayName("GERVLDBER")>
      Public Property GERVLDBER_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVLDBER_VALUEDBColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVLDBER_VALUEDBColumn, Value)
        End Set
      End Property

      <DisplayName("GERVLDBER_VALUE1")>
      Public Property GERVLDBER_VALUE1 As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVLDBER_VALUE1Column)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVLDBER_VALUE1Column, Value)
        End Set
      End Property

      <DisplayName("GERVLDBER_VALUE2")>
      Public Property GERVLDBER_VALUE2 As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVLDBER_VALUE2Column)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVLDBER_VALUE2Column, Value)
        End Set
      End Property

      <DisplayName("GERVINSTANZBER_DESC")>
      Public Property GERVINSTANZBER_VALUE As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVINSTANZBER_VALUEColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVINSTANZBER_VALUEColumn, Value)
        End Set
      End Property

      <DisplayName("GERVINSTANZBER_VALUEFIC")>
      Public Property GERVINSTANZBER_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVINSTANZBER_VALUEFICColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVINSTANZBER_VALUEFICColumn, Value)
        End Set
      End Property

      <DisplayName("GERVINSTANZBER_VALUEQMODE")>
      Public Property GERVINSTANZBER_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVINSTANZBER_VALUEQMODEColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVINSTANZBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <DisplayName("GERVINSTANZBER_VALUEINFOCONDPARAM")>
      Public Property GERVINSTANZBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVINSTANZBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVINSTANZBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      <DisplayName("GERVINSTANZBER")>
      Public Property GERVINSTANZBER_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVINSTANZBER_VALUEDBColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVINSTANZBER_VALUEDBColumn, Value)
        End Set
      End Property

      <DisplayName("GERARTBER_DESC")>
      Public Property GERARTBER_VALUE As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERARTBER_VALUEColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERARTBER_VALUEColumn, Value)
        End Set
      End Property

      <DisplayName("GERARTBER_VALUEFIC")>
      Public Property GERARTBER_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERARTBER_VALUEFICColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERARTBER_VALUEFICColumn, Value)
        End Set
      End Property

      <DisplayName("GERARTBER_VALUEQMODE")>
      Public Property GERARTBER_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERARTBER_VALUEQMODEColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERARTBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <DisplayName("GERARTBER_VALUEINFOCONDPARAM")>
      Public Property GERARTBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERARTBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERARTBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      <DisplayName("GERARTBER")>
      Public Property GERARTBER_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERARTBER_VALUEDBColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERARTBER_VALUEDBColumn, Value)
        End Set
      End Property

      <DisplayName("GERVGERICHTBER_DESC")>
      Public Property GERVGERICHTBER_VALUE As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVGERICHTBER_VALUEColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVGERICHTBER_VALUEColumn, Value)
        End Set
      End Property

      <DisplayName("GERVGERICHTBER_VALUEFIC")>
      Public Property GERVGERICHTBER_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVGERICHTBER_VALUEFICColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVGERICHTBER_VALUEFICColumn, Value)
        End Set
      End Property

      <DisplayName("GERVGERICHTBER_VALUEQMODE")>
      Public Property GERVGERICHTBER_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVGERICHTBER_VALUEQMODEColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVGERICHTBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <DisplayName("GERVGERICHTBER_VALUEINFOCONDPARAM")>
      Public Property GERVGERICHTBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVGERICHTBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVGERICHTBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      <DisplayName("GERVGERICHTBER")>
      Public Property GERVGERICHTBER_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVGERICHTBER_VALUEDBColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVGERICHTBER_VALUEDBColumn, Value)
        End Set
      End Property

      <DisplayName("GERVKATEGORIEBER_DESC")>
      Public Property GERVKATEGORIEBER_VALUE As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVKATEGORIEBER_VALUEColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVKATEGORIEBER_VALUEColumn, Value)
        End Set
      End Property

      <DisplayName("GERVKATEGORIEBER_VALUEFIC")>
      Public Property GERVKATEGORIEBER_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVKATEGORIEBER_VALUEFICColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVKATEGORIEBER_VALUEFICColumn, Value)
        End Set
      End Property

      <DisplayName("GERVKATEGORIEBER_VALUEQMODE")>
      Public Property GERVKATEGORIEBER_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVKATEGORIEBER_VALUEQMODEColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVKATEGORIEBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <DisplayName("GERVKATEGORIEBER_VALUEINFOCONDPARAM")>
      Public Property GERVKATEGORIEBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVKATEGORIEBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVKATEGORIEBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      <DisplayName("GERVKATEGORIEBER")>
      Public Property GERVKATEGORIEBER_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, BV_GERVBERView).GERVKATEGORIEBER_VALUEDBColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_GERVBERView).GERVKATEGORIEBER_VALUEDBColumn, Value)
        End Set
      End Property

#End Region '"Columns"

    End Class '"BV_GERVBERRowView"

#End Region '"BV_GERVBERTable"


#Region "GERVBERTable"

    ''' <summary>
    ''' Table-class for GERVBER
    ''' </summary>
    Public Class GERVBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

#End Region '"Columns"

#Region "Constructors"

      Protected Sub New()
        MyBase.New("GERVBER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_GERVBERTable)
        MyBase.New("GERVBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New GERVBERTable())
      End Function

#End Region '"Constructors"

#Region "Initialization"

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

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New GERVBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(GERVBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.OneToOne
        End Get
      End Property

#End Region '"Initialization"

      ''' <summary>
      ''' ROW-Class for GERVBERTable
      ''' </summary>
      Public Class GERVBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As GERVBERTable)
          MyBase.New(table)
        End Sub

#Region "Columns"

        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, GERVBERTable).PKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, GERVBERTable).REFPKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, GERVBERTable).IDXColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, GERVBERTable).VALUEColumn)
          End Get
          Set(newValue As String)
            [Set](DirectCast(_container, GERVBERTable).VALUEColumn, newValue)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, GERVBERTable).VALUEFICColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, GERVBERTable).VALUEQMODEColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, GERVBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, GERVBERTable).VALUEDBColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVBERTable).VALUEDBColumn, Value)
          End Set
        End Property

#End Region '"Columns"

      End Class '"GERVBERRow"

    End Class '"GERVBERTable"

#End Region '"GERVBER_Table"


#Region "GERVLDBERTable"

    ''' <summary>
    ''' Table-class for GERVLDBER
    ''' </summary>
    Public Class GERVLDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
      Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1")
      Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2")

#End Region '"Columns"

#Region "Constructors"

      Protected Sub New()
        MyBase.New("GERVLDBER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_GERVBERTable)
        MyBase.New("GERVLDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New GERVLDBERTable())
      End Function

#End Region '"Constructors"

#Region "Initialization"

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
        VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New GERVLDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(GERVLDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.OneToOne
        End Get
      End Property

#End Region '"Initialization"

      ''' <summary>
      ''' ROW-Class for GERVLDBERTable
      ''' </summary>
      Public Class GERVLDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As GERVLDBERTable)
          MyBase.New(table)
        End Sub

#Region "Columns"

        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, GERVLDBERTable).PKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVLDBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, GERVLDBERTable).REFPKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVLDBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, GERVLDBERTable).IDXColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVLDBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, GERVLDBERTable).VALUEColumn)
          End Get
          Set(newValue As String)
            [Set](DirectCast(_container, GERVLDBERTable).VALUEColumn, newValue)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, GERVLDBERTable).VALUEFICColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVLDBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, GERVLDBERTable).VALUEQMODEColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVLDBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, GERVLDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVLDBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, GERVLDBERTable).VALUEDBColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVLDBERTable).VALUEDBColumn, Value)
          End Set
        End Property

        Public Property VALUE1 As String
          Get
            Return [Get](DirectCast(_container, GERVLDBERTable).VALUE1Column)
          End Get
          Set
            [Set](DirectCast(_container, GERVLDBERTable).VALUE1Column, Value)
          End Set
        End Property

        Public Property VALUE2 As String
          Get
            Return [Get](DirectCast(_container, GERVLDBERTable).VALUE2Column)
          End Get
          Set
            [Set](DirectCast(_container, GERVLDBERTable).VALUE2Column, Value)
          End Set
        End Property

#End Region '"Columns"

      End Class '"GERVLDBERRow"

    End Class '"GERVLDBERTable"

#End Region '"GERVLDBER_Table"


#Region "GERVINSTANZBERTable"

    ''' <summary>
    ''' Table-class for GERVINSTANZBER
    ''' </summary>
    Public Class GERVINSTANZBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

#End Region '"Columns"

#Region "Constructors"

      Protected Sub New()
        MyBase.New("GERVINSTANZBER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_GERVBERTable)
        MyBase.New("GERVINSTANZBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New GERVINSTANZBERTable())
      End Function

#End Region '"Constructors"

#Region "Initialization"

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

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New GERVINSTANZBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(GERVINSTANZBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.OneToOne
        End Get
      End Property

#End Region '"Initialization"

      ''' <summary>
      ''' ROW-Class for GERVINSTANZBERTable
      ''' </summary>
      Public Class GERVINSTANZBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As GERVINSTANZBERTable)
          MyBase.New(table)
        End Sub

#Region "Columns"

        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, GERVINSTANZBERTable).PKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVINSTANZBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, GERVINSTANZBERTable).REFPKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVINSTANZBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, GERVINSTANZBERTable).IDXColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVINSTANZBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, GERVINSTANZBERTable).VALUEColumn)
          End Get
          Set(newValue As String)
            [Set](DirectCast(_container, GERVINSTANZBERTable).VALUEColumn, newValue)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, GERVINSTANZBERTable).VALUEFICColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVINSTANZBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, GERVINSTANZBERTable).VALUEQMODEColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVINSTANZBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, GERVINSTANZBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVINSTANZBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, GERVINSTANZBERTable).VALUEDBColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVINSTANZBERTable).VALUEDBColumn, Value)
          End Set
        End Property

#End Region '"Columns"

      End Class '"GERVINSTANZBERRow"

    End Class '"GERVINSTANZBERTable"

#End Region '"GERVINSTANZBER_Table"


#Region "GERARTBERTable"

    ''' <summary>
    ''' Table-class for GERARTBER
    ''' </summary>
    Public Class GERARTBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

#End Region '"Columns"

#Region "Constructors"

      Protected Sub New()
        MyBase.New("GERARTBER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_GERVBERTable)
        MyBase.New("GERARTBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New GERARTBERTable())
      End Function

#End Region '"Constructors"

#Region "Initialization"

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

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New GERARTBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(GERARTBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.OneToOne
        End Get
      End Property

#End Region '"Initialization"

      ''' <summary>
      ''' ROW-Class for GERARTBERTable
      ''' </summary>
      Public Class GERARTBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As GERARTBERTable)
          MyBase.New(table)
        End Sub

#Region "Columns"

        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, GERARTBERTable).PKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERARTBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, GERARTBERTable).REFPKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERARTBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, GERARTBERTable).IDXColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERARTBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, GERARTBERTable).VALUEColumn)
          End Get
          Set(newValue As String)
            [Set](DirectCast(_container, GERARTBERTable).VALUEColumn, newValue)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, GERARTBERTable).VALUEFICColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERARTBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, GERARTBERTable).VALUEQMODEColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERARTBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, GERARTBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERARTBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, GERARTBERTable).VALUEDBColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERARTBERTable).VALUEDBColumn, Value)
          End Set
        End Property

#End Region '"Columns"

      End Class '"GERARTBERRow"

    End Class '"GERARTBERTable"

#End Region '"GERARTBER_Table"


#Region "GERVGERICHTBERTable"

    ''' <summary>
    ''' Table-class for GERVGERICHTBER
    ''' </summary>
    Public Class GERVGERICHTBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

#End Region '"Columns"

#Region "Constructors"

      Protected Sub New()
        MyBase.New("GERVGERICHTBER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_GERVBERTable)
        MyBase.New("GERVGERICHTBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New GERVGERICHTBERTable())
      End Function

#End Region '"Constructors"

#Region "Initialization"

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

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New GERVGERICHTBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(GERVGERICHTBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.OneToOne
        End Get
      End Property

#End Region '"Initialization"

      ''' <summary>
      ''' ROW-Class for GERVGERICHTBERTable
      ''' </summary>
      Public Class GERVGERICHTBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As GERVGERICHTBERTable)
          MyBase.New(table)
        End Sub

#Region "Columns"

        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, GERVGERICHTBERTable).PKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVGERICHTBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, GERVGERICHTBERTable).REFPKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVGERICHTBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, GERVGERICHTBERTable).IDXColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVGERICHTBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, GERVGERICHTBERTable).VALUEColumn)
          End Get
          Set(newValue As String)
            [Set](DirectCast(_container, GERVGERICHTBERTable).VALUEColumn, newValue)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, GERVGERICHTBERTable).VALUEFICColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVGERICHTBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, GERVGERICHTBERTable).VALUEQMODEColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVGERICHTBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, GERVGERICHTBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVGERICHTBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, GERVGERICHTBERTable).VALUEDBColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVGERICHTBERTable).VALUEDBColumn, Value)
          End Set
        End Property

#End Region '"Columns"

      End Class '"GERVGERICHTBERRow"

    End Class '"GERVGERICHTBERTable"

#End Region '"GERVGERICHTBER_Table"


#Region "GERVKATEGORIEBERTable"

    ''' <summary>
    ''' Table-class for GERVKATEGORIEBER
    ''' </summary>
    Public Class GERVKATEGORIEBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

#End Region '"Columns"

#Region "Constructors"

      Protected Sub New()
        MyBase.New("GERVKATEGORIEBER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As BV_GERVBERTable)
        MyBase.New("GERVKATEGORIEBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New GERVKATEGORIEBERTable())
      End Function

#End Region '"Constructors"

#Region "Initialization"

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

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New GERVKATEGORIEBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(GERVKATEGORIEBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.OneToOne
        End Get
      End Property

#End Region '"Initialization"

      ''' <summary>
      ''' ROW-Class for GERVKATEGORIEBERTable
      ''' </summary>
      Public Class GERVKATEGORIEBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As GERVKATEGORIEBERTable)
          MyBase.New(table)
        End Sub

#Region "Columns"

        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, GERVKATEGORIEBERTable).PKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVKATEGORIEBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, GERVKATEGORIEBERTable).REFPKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVKATEGORIEBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, GERVKATEGORIEBERTable).IDXColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVKATEGORIEBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, GERVKATEGORIEBERTable).VALUEColumn)
          End Get
          Set(newValue As String)
            [Set](DirectCast(_container, GERVKATEGORIEBERTable).VALUEColumn, newValue)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, GERVKATEGORIEBERTable).VALUEFICColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVKATEGORIEBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, GERVKATEGORIEBERTable).VALUEQMODEColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVKATEGORIEBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, GERVKATEGORIEBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVKATEGORIEBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, GERVKATEGORIEBERTable).VALUEDBColumn)
          End Get
          Set
            [Set](DirectCast(_container, GERVKATEGORIEBERTable).VALUEDBColumn, Value)
          End Set
        End Property

#End Region '"Columns"

      End Class '"GERVKATEGORIEBERRow"

    End Class '"GERVKATEGORIEBERTable"

#End Region '"GERVKATEGORIEBER_Table"

  End Class '"BV_GERVBERView"

End Namespace
