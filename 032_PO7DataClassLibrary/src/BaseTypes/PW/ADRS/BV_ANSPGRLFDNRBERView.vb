' Presents five single-value child tables as one flat record under a P5ADRS parent; each child
' table holds VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB strings.
' BV_ANSPGRLFDNRBERTable owns a PKEY/REFPKEY row. When it is built with a parent table, it creates
' the five child tables and links its PKEY to each child's REFPKEY. Its row class finds or creates
' the matching child row on demand and exposes a code and description pair for each child. The
' outer view maps every child column to a flattened view column in CreateColumns, the nested row
' view reads and writes those columns under DisplayName labels, and CreateView picks the view
' constructor from the runtime type of the parent row.
Imports System.ComponentModel
Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.ADRS

  'This is partial class, all custom code must be implemented in partial class in folder CUSTOM

  Partial Public Class BV_ANSPGRLFDNRBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Five groups of five view columns, one group per child table, in the same order CreateColumns
    ''' fills them. Each field is assigned in CreateColumns, so the matching public accessor below
    ''' returns Nothing if it is read before that method has run.
    ''' </summary>
    Protected _ANSPGRLFDNRBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRLFDNRBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ANSPGRLFDNRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRLFDNRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANSPGRLFDNRBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Second group, mapped onto the ANSPGRMITGLBER child table; the five suffixes and their order
    ''' repeat the first group exactly.
    ''' </summary>
    Protected _ANSPGRMITGLBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRMITGLBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ANSPGRMITGLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRMITGLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANSPGRMITGLBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Third group, for ANSPGRKRZNAMEBER; adding a column to a child table means adding a field
    ''' here, a pair of lines in CreateColumns and an accessor, in every group that needs it.
    ''' </summary>
    Protected _ANSPGRKRZNAMEBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRKRZNAMEBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ANSPGRKRZNAMEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRKRZNAMEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANSPGRKRZNAMEBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _ANSPGRP02SRCBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRP02SRCBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ANSPGRP02SRCBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRP02SRCBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANSPGRP02SRCBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Fifth and last group, for ANSPGRANSAUFBBER, giving 5 × 5 = 25 view columns in all.
    ''' </summary>
    Protected _ANSPGRANSAUFBBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRANSAUFBBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ANSPGRANSAUFBBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ANSPGRANSAUFBBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANSPGRANSAUFBBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Top-level view over a BV_ANSPGRLFDNRBERTable, which CreateView uses when it gets no parent
    ''' row. Every constructor passes the same view name to ModelView, so instances built by any
    ''' route carry one name.
    ''' </summary>
    Public Sub New(ByVal mt As BV_ANSPGRLFDNRBERTable)
      MyBase.New("P5ADRS_BV_ANSPGRLFDNRBER", mt)
    End Sub

    ''' <summary>
    ''' Child view under a P5ADRS row view; CreateView chooses it when the parent row is a
    ''' P5ADRSRowView, and the relation is handed to ModelView unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ModelRelation)
      MyBase.New("P5ADRS_BV_ANSPGRLFDNRBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, but for a plain P5ADRSRow instead of its row-view wrapper;
    ''' CreateView tells the two apart only by runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ModelRelation)
      MyBase.New("P5ADRS_BV_ANSPGRLFDNRBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a parent that is itself a BV_ANSPGRLFDNRBERRowView, which lets this view sit
    ''' under a row of its own kind.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_ANSPGRLFDNRBERRowView, ByVal relation As ModelRelation)
      MyBase.New("P5ADRS_BV_ANSPGRLFDNRBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a raw BV_ANSPGRLFDNRBERRow parent. Together, the four parent-row overloads
    ''' cover every type CreateView tests for before it falls back to the base implementation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow, ByVal relation As ModelRelation)
      MyBase.New("P5ADRS_BV_ANSPGRLFDNRBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the 25 flattened view columns. Each child table is fetched by name from _tables,
    ''' which is treated as a PeerToPeerDictionary keyed by table name. Each child column is then
    ''' wrapped in a new ModelColumn named table name, underscore, column name. For example, VALUEDB
    ''' of ANSPGRLFDNRBER becomes ANSPGRLFDNRBER_VALUEDB. Columns are added table by table and,
    ''' within a table, in the order VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' These names must match the ones the child tables were created under in
      ' BV_ANSPGRLFDNRBERTable. A CType cast throws InvalidCastException if _tables or an entry
      ' has another type. If a lookup yields Nothing, the first member access on that table below
      ' throws NullReferenceException.
      Dim tabANSPGRLFDNRBER As ANSPGRLFDNRBERTable = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("ANSPGRLFDNRBER"), ANSPGRLFDNRBERTable)
      Dim tabANSPGRMITGLBER As ANSPGRMITGLBERTable = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("ANSPGRMITGLBER"), ANSPGRMITGLBERTable)
      Dim tabANSPGRKRZNAMEBER As ANSPGRKRZNAMEBERTable = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("ANSPGRKRZNAMEBER"), ANSPGRKRZNAMEBERTable)
      Dim tabANSPGRP02SRCBER As ANSPGRP02SRCBERTable = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("ANSPGRP02SRCBER"), ANSPGRP02SRCBERTable)
      Dim tabANSPGRANSAUFBBER As ANSPGRANSAUFBBERTable = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("ANSPGRANSAUFBBER"), ANSPGRANSAUFBBERTable)

      ' Each field is assigned first and that same instance is then added, so the typed accessor
      ' and the Columns collection refer to one column object. The two Nothing arguments are
      ' identical for all 25 columns.
      _ANSPGRLFDNRBER_VALUEColumn = New ModelColumn(Of String, String)("ANSPGRLFDNRBER_VALUE", tabANSPGRLFDNRBER.VALUEColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRLFDNRBER_VALUEColumn)
      _ANSPGRLFDNRBER_VALUEFICColumn = New ModelColumn(Of String, String)("ANSPGRLFDNRBER_VALUEFIC", tabANSPGRLFDNRBER.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRLFDNRBER_VALUEFICColumn)
      _ANSPGRLFDNRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANSPGRLFDNRBER_VALUEQMODE", tabANSPGRLFDNRBER.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRLFDNRBER_VALUEQMODEColumn)
      _ANSPGRLFDNRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANSPGRLFDNRBER_VALUEINFOCONDPARAM", tabANSPGRLFDNRBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRLFDNRBER_VALUEINFOCONDPARAMColumn)
      _ANSPGRLFDNRBER_VALUEDBColumn = New ModelColumn(Of String, String)("ANSPGRLFDNRBER_VALUEDB", tabANSPGRLFDNRBER.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRLFDNRBER_VALUEDBColumn)

      ' ANSPGRMITGLBER group. BV_ANSPGRLFDNRBERRowView reaches these columns through the field
      ' accessors, not through the name strings given here.
      _ANSPGRMITGLBER_VALUEColumn = New ModelColumn(Of String, String)("ANSPGRMITGLBER_VALUE", tabANSPGRMITGLBER.VALUEColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRMITGLBER_VALUEColumn)
      _ANSPGRMITGLBER_VALUEFICColumn = New ModelColumn(Of String, String)("ANSPGRMITGLBER_VALUEFIC", tabANSPGRMITGLBER.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRMITGLBER_VALUEFICColumn)
      _ANSPGRMITGLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANSPGRMITGLBER_VALUEQMODE", tabANSPGRMITGLBER.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRMITGLBER_VALUEQMODEColumn)
      _ANSPGRMITGLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANSPGRMITGLBER_VALUEINFOCONDPARAM", tabANSPGRMITGLBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRMITGLBER_VALUEINFOCONDPARAMColumn)
      _ANSPGRMITGLBER_VALUEDBColumn = New ModelColumn(Of String, String)("ANSPGRMITGLBER_VALUEDB", tabANSPGRMITGLBER.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRMITGLBER_VALUEDBColumn)

      ' ANSPGRKRZNAMEBER group. The string is the view column's own name, while the child column
      ' it wraps is passed as an object, so the two names are tied only by this naming pattern.
      _ANSPGRKRZNAMEBER_VALUEColumn = New ModelColumn(Of String, String)("ANSPGRKRZNAMEBER_VALUE", tabANSPGRKRZNAMEBER.VALUEColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRKRZNAMEBER_VALUEColumn)
      _ANSPGRKRZNAMEBER_VALUEFICColumn = New ModelColumn(Of String, String)("ANSPGRKRZNAMEBER_VALUEFIC", tabANSPGRKRZNAMEBER.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRKRZNAMEBER_VALUEFICColumn)
      _ANSPGRKRZNAMEBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANSPGRKRZNAMEBER_VALUEQMODE", tabANSPGRKRZNAMEBER.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRKRZNAMEBER_VALUEQMODEColumn)
      _ANSPGRKRZNAMEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANSPGRKRZNAMEBER_VALUEINFOCONDPARAM", tabANSPGRKRZNAMEBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRKRZNAMEBER_VALUEINFOCONDPARAMColumn)
      _ANSPGRKRZNAMEBER_VALUEDBColumn = New ModelColumn(Of String, String)("ANSPGRKRZNAMEBER_VALUEDB", tabANSPGRKRZNAMEBER.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRKRZNAMEBER_VALUEDBColumn)

      ' ANSPGRP02SRCBER group, wired exactly like the three groups before it.
      _ANSPGRP02SRCBER_VALUEColumn = New ModelColumn(Of String, String)("ANSPGRP02SRCBER_VALUE", tabANSPGRP02SRCBER.VALUEColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRP02SRCBER_VALUEColumn)
      _ANSPGRP02SRCBER_VALUEFICColumn = New ModelColumn(Of String, String)("ANSPGRP02SRCBER_VALUEFIC", tabANSPGRP02SRCBER.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRP02SRCBER_VALUEFICColumn)
      _ANSPGRP02SRCBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANSPGRP02SRCBER_VALUEQMODE", tabANSPGRP02SRCBER.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRP02SRCBER_VALUEQMODEColumn)
      _ANSPGRP02SRCBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANSPGRP02SRCBER_VALUEINFOCONDPARAM", tabANSPGRP02SRCBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRP02SRCBER_VALUEINFOCONDPARAMColumn)
      _ANSPGRP02SRCBER_VALUEDBColumn = New ModelColumn(Of String, String)("ANSPGRP02SRCBER_VALUEDB", tabANSPGRP02SRCBER.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRP02SRCBER_VALUEDBColumn)

      ' Last group, ANSPGRANSAUFBBER; after it, each of the five tables has contributed the same
      ' five columns in the same relative order.
      _ANSPGRANSAUFBBER_VALUEColumn = New ModelColumn(Of String, String)("ANSPGRANSAUFBBER_VALUE", tabANSPGRANSAUFBBER.VALUEColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRANSAUFBBER_VALUEColumn)
      _ANSPGRANSAUFBBER_VALUEFICColumn = New ModelColumn(Of String, String)("ANSPGRANSAUFBBER_VALUEFIC", tabANSPGRANSAUFBBER.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRANSAUFBBER_VALUEFICColumn)
      _ANSPGRANSAUFBBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANSPGRANSAUFBBER_VALUEQMODE", tabANSPGRANSAUFBBER.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRANSAUFBBER_VALUEQMODEColumn)
      _ANSPGRANSAUFBBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANSPGRANSAUFBBER_VALUEINFOCONDPARAM", tabANSPGRANSAUFBBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRANSAUFBBER_VALUEINFOCONDPARAMColumn)
      _ANSPGRANSAUFBBER_VALUEDBColumn = New ModelColumn(Of String, String)("ANSPGRANSAUFBBER_VALUEDB", tabANSPGRANSAUFBBER.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_ANSPGRANSAUFBBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Typed accessors for the 25 view columns. Each returns the field set in CreateColumns, and
    ''' every property of BV_ANSPGRLFDNRBERRowView reads and writes through one of them.
    ''' </summary>
    Public ReadOnly Property ANSPGRLFDNRBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRLFDNRBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRLFDNRBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRLFDNRBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRLFDNRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRLFDNRBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRLFDNRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRLFDNRBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' VALUEDB of the first group; the row view labels it with the bare table name, while the VALUE
    ''' column gets a _DESC suffix.
    ''' </summary>
    Public ReadOnly Property ANSPGRLFDNRBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRLFDNRBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the ANSPGRMITGLBER group follow, in the same suffix order as their fields.
    ''' </summary>
    Public ReadOnly Property ANSPGRMITGLBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRMITGLBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRMITGLBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRMITGLBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRMITGLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRMITGLBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRMITGLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRMITGLBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRMITGLBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRMITGLBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the ANSPGRKRZNAMEBER group.
    ''' </summary>
    Public ReadOnly Property ANSPGRKRZNAMEBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRKRZNAMEBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRKRZNAMEBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRKRZNAMEBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRKRZNAMEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRKRZNAMEBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRKRZNAMEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRKRZNAMEBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRKRZNAMEBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRKRZNAMEBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the ANSPGRP02SRCBER group.
    ''' </summary>
    Public ReadOnly Property ANSPGRP02SRCBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRP02SRCBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRP02SRCBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRP02SRCBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRP02SRCBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRP02SRCBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRP02SRCBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRP02SRCBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRP02SRCBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRP02SRCBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the ANSPGRANSAUFBBER group, the last five of the 25.
    ''' </summary>
    Public ReadOnly Property ANSPGRANSAUFBBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRANSAUFBBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRANSAUFBBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRANSAUFBBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRANSAUFBBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRANSAUFBBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRANSAUFBBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRANSAUFBBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ANSPGRANSAUFBBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _ANSPGRANSAUFBBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a base row in this view's typed row view. The CType cast throws InvalidCastException
    ''' if innerRow is not a BV_ANSPGRLFDNRBERRow, so rows of another table type cannot be wrapped
    ''' here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BV_ANSPGRLFDNRBERRowView(Me, CType(innerRow, BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow))
    End Function

    ''' <summary>
    ''' Names the wrapper class that NewRow creates; keep the two in step when the row-view class
    ''' changes.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(BV_ANSPGRLFDNRBERRowView)
      End Get
    End Property

    ''' <summary>
    '''BV_ANSPGRLFDNRBER (VIEW) API
    ''' </summary>

    Public Class BV_ANSPGRLFDNRBERTable

      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Columns of the view's own table. IDX defaults to 0 and the two keys to Nothing, and PKEY
      ''' is the only column flagged IsPKey. Each child row stores this row's PKEY in its REFPKEY,
      ''' which is what ties the record to its five values.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' Nothing in this table class writes REFPKEY on its own rows; the child tables use a column
      ''' of the same name to point back at this table's PKEY.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

      ''' <summary>
      ''' Bare constructor used by Clone. It adds the three columns and runs InitClass, but creates
      ''' no child tables and no relations, so a table built this way has no child tables of its
      ''' own.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_ANSPGRLFDNRBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Full constructor used under a P5ADRS table, and the order of steps matters. Columns must
      ''' exist before the relations refer to PKEY. The child tables must exist before
      ''' Column(tableName, "REFPKEY") can find them by name. InitClass runs last, once the
      ''' structure is complete.
      ''' </summary>
      Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
        MyBase.New("BV_ANSPGRLFDNRBER", parentTable)

        AddColumns()
        CreateChildTables()
        ' Each relation joins this table's PKEY to one child table's REFPKEY, giving one relation
        ' per child and five in all. The trailing True is passed the same way to each.
        CreateRelation("BV_ANSPGRLFDNRBER_ANSPGRLFDNRBER", Columns.Column("PKEY"), Column("ANSPGRLFDNRBER", "REFPKEY"), True) '(RelationName, ParentKey, ChildKey)
        CreateRelation("BV_ANSPGRLFDNRBER_ANSPGRMITGLBER", Columns.Column("PKEY"), Column("ANSPGRMITGLBER", "REFPKEY"), True)
        CreateRelation("BV_ANSPGRLFDNRBER_ANSPGRKRZNAMEBER", Columns.Column("PKEY"), Column("ANSPGRKRZNAMEBER", "REFPKEY"), True)
        CreateRelation("BV_ANSPGRLFDNRBER_ANSPGRP02SRCBER", Columns.Column("PKEY"), Column("ANSPGRP02SRCBER", "REFPKEY"), True)
        CreateRelation("BV_ANSPGRLFDNRBER_ANSPGRANSAUFBBER", Columns.Column("PKEY"), Column("ANSPGRANSAUFBBER", "REFPKEY"), True)

        InitClass()
      End Sub

      ''' <summary>
      ''' Returns a structurally empty copy: a new table from the bare constructor, with this
      ''' table's Expressions and ExtendedProperties copied in. Rows, child tables and relations are
      ''' not carried over, so the clone has none of them.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        'NOT NEEDED for VIEWS so far
        Dim _res As ObroFen.Data.ModelTable = New BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable()

        Expressions.CopyTo(_res.Expressions)
        ExtendedProperties.CopyTo(_res.ExtendedProperties)
        Return _res
      End Function

      ''' <summary>
      ''' Adds the columns in the order IDX, PKEY, REFPKEY, which fixes their positions in Columns.
      ''' Both constructors call it first, before anything looks a column up.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(IDXColumn)
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
      End Sub

      ''' <summary>
      ''' Creates the five child tables with this table as parent; the local variables are never
      ''' read afterwards. The relations set up right after this call find the tables by name, so a
      ''' new child table needs both a line here and a CreateRelation call in the constructor.
      ''' Because this method is Overridable, a subclass may change it, but the constructor still
      ''' relates to all five names.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        'create child tables (for Views child tables are views only, so that in instance there all table data is available althogh only views are used)
        Dim tabANSPGRLFDNRBER As New ANSPGRLFDNRBERTable(Me)
        Dim tabANSPGRMITGLBER As New ANSPGRMITGLBERTable(Me)
        Dim tabANSPGRKRZNAMEBER As New ANSPGRKRZNAMEBERTable(Me)
        Dim tabANSPGRP02SRCBER As New ANSPGRP02SRCBERTable(Me)
        Dim tabANSPGRANSAUFBBER As New ANSPGRANSAUFBBERTable(Me)
      End Sub

      ''' <summary>
      ''' Chooses a view constructor from the runtime type of parentRow. No parent gives a top-level
      ''' view over this table, each of the four known row types gets its matching overload, and any
      ''' other type falls through to the base CreateView. parentRelation is ignored when parentRow
      ''' is Nothing.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView

        Dim _view As ModelView

        If (parentRow Is Nothing) Then
          _view = New BV_ANSPGRLFDNRBERView(Me)
        Else
          ' The TypeOf tests run in this order and the first match wins, so the earlier branches
          ' take precedence for a row that would satisfy more than one.
          If (TypeOf parentRow Is P5ADRSView.P5ADRSRowView) Then
            _view = New BV_ANSPGRLFDNRBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
          ElseIf (TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow) Then
            _view = New BV_ANSPGRLFDNRBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
          ElseIf (TypeOf parentRow Is BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERRowView) Then
            _view = New BV_ANSPGRLFDNRBERView(CType(parentRow, BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERRowView), parentRelation)
          ElseIf (TypeOf parentRow Is BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow) Then
            _view = New BV_ANSPGRLFDNRBERView(CType(parentRow, BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable.BV_ANSPGRLFDNRBERRow), parentRelation)
          Else
            ' An unrecognised parent type is left to the base table's CreateView, whose result is
            ' returned as is.
            _view = MyBase.CreateView(parentRelation, parentRow)
          End If
        End If
        Return _view
      End Function

      ''' <summary>
      ''' Stamps the new row's primary key column with the row's RowIdentifier, so the row has a key
      ''' before any caller sets fields. The DirectCast throws InvalidCastException if result is not
      ''' a ModelRowBase.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        'init row, MUST be overwritten for every class

        result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier

        Return result

      End Function            'InitRow

      ''' <summary>
      ''' Creates a typed row and runs it through InitRow, but does not add it to the table. Callers
      ''' must add it themselves, as the child-row accessors do with AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase

        Dim _row As BV_ANSPGRLFDNRBERRow = New BV_ANSPGRLFDNRBERRow(Me)
        Return InitRow(_row)

      End Function

      ''' <summary>
      ''' Must name the same class that NewRow constructs, BV_ANSPGRLFDNRBERRow.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          'needed by DataSet
          Return GetType(BV_ANSPGRLFDNRBERRow)
        End Get
      End Property

      ''' <summary>
      ''' This table reports View and each of its child tables reports ViewTable, so the two levels
      ''' can be told apart by TableKind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.View
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the view table. Besides its own IDX, PKEY and REFPKEY, it exposes five code
      ''' and description pairs. Each pair is backed by one row in a child table whose REFPKEY
      ''' equals this row's PKEY, and reading any pair can add that child row.
      ''' </summary>
      Public Class BV_ANSPGRLFDNRBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_ANSPGRLFDNRBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Each accessor casts _container to BV_ANSPGRLFDNRBERTable to reach the column object, so
        ''' a row whose container has another type throws InvalidCastException here.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERTable).IDXColumn)
          End Get
          Set(ByVal vaule As Integer)
            Me.Set(CType(_container, BV_ANSPGRLFDNRBERTable).IDXColumn, vaule)
          End Set
        End Property

        ''' <summary>
        ''' PKEY is the lookup key for all five child accessors. If it changes after child rows
        ''' exist, those rows still carry the old value in REFPKEY. The next read then creates new
        ''' child rows for the new key, unless a child row already carries it.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERTable).PKEYColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, BV_ANSPGRLFDNRBERTable).PKEYColumn, vaule)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERTable).REFPKEYColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, BV_ANSPGRLFDNRBERTable).REFPKEYColumn, vaule)
          End Set
        End Property

        ''' <summary>
        ''' Find-or-create accessor for the ANSPGRLFDNRBER child row. It looks up this row's PKEY in
        ''' the child table's REFPKEY index. If nothing matches, it makes a row through NewRow,
        ''' gives it a GUID key and this PKEY as REFPKEY, adds it and returns it; otherwise it
        ''' returns the first match. So even a read of ANSPGRLFDNR or ANSPGRLFDNR_DESC can add a row
        ''' to the child table.
        ''' </summary>
        Public ReadOnly Property ANSPGRLFDNRBER_Row As ANSPGRLFDNRBERTable.ANSPGRLFDNRBERRow
          Get
            ' The child table is fetched by its name string, which must match the name it was
            ' created under in CreateChildTables. The CType throws if the entry is another table
            ' type.
            Dim _tabANSPGRLFDNRBER As ANSPGRLFDNRBERTable = CType(GetSafeChildTableProperties("ANSPGRLFDNRBER"), ANSPGRLFDNRBERTable)
            ' Rows(PKEY) gives the child rows whose REFPKEY equals PKEY; when more than one shares
            ' the key, only the first is ever used below.
            Dim ind As ModelRowCollection = _tabANSPGRLFDNRBER.IndexContainer.GetIndex(_tabANSPGRLFDNRBER.REFPKEYColumn).Rows(PKEY)
            ' An empty result means no child row points at this record yet, so one is created on
            ' the spot.
            If ind.Count = 0 Then
              Dim row As ANSPGRLFDNRBERTable.ANSPGRLFDNRBERRow = CType(_tabANSPGRLFDNRBER.NewRow, ANSPGRLFDNRBERTable.ANSPGRLFDNRBERRow)

              ' ToString("N") yields 32 hexadecimal digits with no hyphens or braces. Whatever
              ' InitRow put in the key during NewRow, the PKEY of a row created here ends up as
              ' this GUID.
              row.PKEY = System.Guid.NewGuid.ToString("N")
              ' Setting REFPKEY to this row's PKEY is what lets the next lookup find the new row;
              ' without it, every read would add another child row.
              row.REFPKEY = PKEY


              ' NewRow does not add the row to the table, so this call is what stores it.
              _tabANSPGRLFDNRBER.AddRow(row)
              Return row
            Else
              ' The index yields base rows; the cast to the typed child row throws
              ' InvalidCastException if the table holds a row of another class.
              Return CType(ind.Item(0), ANSPGRLFDNRBERTable.ANSPGRLFDNRBERRow)
            End If
          End Get
        End Property

        ''' <summary>
        ''' Code value of the child row, kept in VALUEDB. The setter writes only when
        ''' CommonFunctions.Compare.String reports a difference, and then copies the same text into
        ''' VALUE too. For example, VALUEDB "A" set to "B" leaves both VALUEDB and VALUE as "B",
        ''' while setting "B" again writes nothing.
        ''' </summary>
        Public Property ANSPGRLFDNR As String
          Get
            ' Resolves the child row anew on every read, so the first read of a new record adds
            ' its ANSPGRLFDNRBER row.
            Return ANSPGRLFDNRBER_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            ' The row is resolved once into r, so the comparison and both writes act on the same
            ' child row for the cost of one index lookup.
            Dim r As ANSPGRLFDNRBERTable.ANSPGRLFDNRBERRow = ANSPGRLFDNRBER_Row

            If Not CommonFunctions.Compare.String.Invoke(r.VALUEDB, Value) Then
              ' VALUEDB is written before VALUE. After a change through this setter,
              ' ANSPGRLFDNR_DESC returns the same text until VALUE is changed on its own.
              r.VALUEDB = Value
              r.VALUE = Value

            End If
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE, the description text. It equals the code after a change through the setter
        ''' above, but can differ if VALUE is written directly on the child row.
        ''' </summary>
        Public ReadOnly Property ANSPGRLFDNR_DESC() As String
          Get
            Return ANSPGRLFDNRBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create rule as ANSPGRLFDNRBER_Row, applied to the ANSPGRMITGLBER child
        ''' table; the key link, GUID format and first-match choice are identical.
        ''' </summary>
        Public ReadOnly Property ANSPGRMITGLBER_Row As ANSPGRMITGLBERTable.ANSPGRMITGLBERRow
          Get
            Dim _tabANSPGRMITGLBER As ANSPGRMITGLBERTable = CType(GetSafeChildTableProperties("ANSPGRMITGLBER"), ANSPGRMITGLBERTable)
            Dim ind As ModelRowCollection = _tabANSPGRMITGLBER.IndexContainer.GetIndex(_tabANSPGRMITGLBER.REFPKEYColumn).Rows(PKEY)
            ' Only in this branch does a read change data, by adding one child row.
            If ind.Count = 0 Then
              Dim row As ANSPGRMITGLBERTable.ANSPGRMITGLBERRow = CType(_tabANSPGRMITGLBER.NewRow, ANSPGRMITGLBERTable.ANSPGRMITGLBERRow)

              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = PKEY


              _tabANSPGRMITGLBER.AddRow(row)
              Return row
            Else
              Return CType(ind.Item(0), ANSPGRMITGLBERTable.ANSPGRMITGLBERRow)
            End If
          End Get
        End Property

        ''' <summary>
        ''' Code and description pair for ANSPGRMITGLBER, with the same change test: nothing is
        ''' written when the compare reports equal values, and otherwise VALUE is overwritten with
        ''' the new code.
        ''' </summary>
        Public Property ANSPGRMITGL As String
          Get
            Return ANSPGRMITGLBER_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            Dim r As ANSPGRMITGLBERTable.ANSPGRMITGLBERRow = ANSPGRMITGLBER_Row

            If Not CommonFunctions.Compare.String.Invoke(r.VALUEDB, Value) Then
              r.VALUEDB = Value
              r.VALUE = Value

            End If
          End Set
        End Property

        ''' <summary>
        ''' Description of the ANSPGRMITGLBER value, read from VALUE rather than VALUEDB.
        ''' </summary>
        Public ReadOnly Property ANSPGRMITGL_DESC() As String
          Get
            Return ANSPGRMITGLBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Find-or-create accessor for ANSPGRKRZNAMEBER. Each of the five accessors adds its own
        ''' child row on first use, so reading all five pairs of a fresh record adds five child
        ''' rows, one per table.
        ''' </summary>
        Public ReadOnly Property ANSPGRKRZNAMEBER_Row As ANSPGRKRZNAMEBERTable.ANSPGRKRZNAMEBERRow
          Get
            Dim _tabANSPGRKRZNAMEBER As ANSPGRKRZNAMEBERTable = CType(GetSafeChildTableProperties("ANSPGRKRZNAMEBER"), ANSPGRKRZNAMEBERTable)
            Dim ind As ModelRowCollection = _tabANSPGRKRZNAMEBER.IndexContainer.GetIndex(_tabANSPGRKRZNAMEBER.REFPKEYColumn).Rows(PKEY)
            If ind.Count = 0 Then
              Dim row As ANSPGRKRZNAMEBERTable.ANSPGRKRZNAMEBERRow = CType(_tabANSPGRKRZNAMEBER.NewRow, ANSPGRKRZNAMEBERTable.ANSPGRKRZNAMEBERRow)

              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = PKEY


              _tabANSPGRKRZNAMEBER.AddRow(row)
              Return row
            Else
              Return CType(ind.Item(0), ANSPGRKRZNAMEBERTable.ANSPGRKRZNAMEBERRow)
            End If
          End Get
        End Property

        ''' <summary>
        ''' Getter returns VALUEDB of the ANSPGRKRZNAMEBER row; the setter writes VALUEDB and then
        ''' VALUE when the compare reports a change.
        ''' </summary>
        Public Property ANSPGRKRZNAME As String
          Get
            Return ANSPGRKRZNAMEBER_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            Dim r As ANSPGRKRZNAMEBERTable.ANSPGRKRZNAMEBERRow = ANSPGRKRZNAMEBER_Row

            If Not CommonFunctions.Compare.String.Invoke(r.VALUEDB, Value) Then
              r.VALUEDB = Value
              r.VALUE = Value

            End If
          End Set
        End Property

        Public ReadOnly Property ANSPGRKRZNAME_DESC() As String
          Get
            Return ANSPGRKRZNAMEBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Accessor for ANSPGRP02SRCBER; its name string must match the name this child table was
        ''' created under, or the lookup cannot reach it.
        ''' </summary>
        Public ReadOnly Property ANSPGRP02SRCBER_Row As ANSPGRP02SRCBERTable.ANSPGRP02SRCBERRow
          Get
            Dim _tabANSPGRP02SRCBER As ANSPGRP02SRCBERTable = CType(GetSafeChildTableProperties("ANSPGRP02SRCBER"), ANSPGRP02SRCBERTable)
            Dim ind As ModelRowCollection = _tabANSPGRP02SRCBER.IndexContainer.GetIndex(_tabANSPGRP02SRCBER.REFPKEYColumn).Rows(PKEY)
            If ind.Count = 0 Then
              Dim row As ANSPGRP02SRCBERTable.ANSPGRP02SRCBERRow = CType(_tabANSPGRP02SRCBER.NewRow, ANSPGRP02SRCBERTable.ANSPGRP02SRCBERRow)

              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = PKEY


              _tabANSPGRP02SRCBER.AddRow(row)
              Return row
            Else
              Return CType(ind.Item(0), ANSPGRP02SRCBERTable.ANSPGRP02SRCBERRow)
            End If
          End Get
        End Property

        ''' <summary>
        ''' Code for ANSPGRP02SRCBER, with the same compare-then-write-both rule as the other four
        ''' pairs.
        ''' </summary>
        Public Property ANSPGRP02SRC As String
          Get
            Return ANSPGRP02SRCBER_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            Dim r As ANSPGRP02SRCBERTable.ANSPGRP02SRCBERRow = ANSPGRP02SRCBER_Row

            If Not CommonFunctions.Compare.String.Invoke(r.VALUEDB, Value) Then
              r.VALUEDB = Value
              r.VALUE = Value

            End If
          End Set
        End Property

        Public ReadOnly Property ANSPGRP02SRC_DESC() As String
          Get
            Return ANSPGRP02SRCBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Last find-or-create accessor, for ANSPGRANSAUFBBER. Like the others it takes ind.Item(0)
        ''' when rows exist, so with duplicate REFPKEY values the result depends on the order of the
        ''' index.
        ''' </summary>
        Public ReadOnly Property ANSPGRANSAUFBBER_Row As ANSPGRANSAUFBBERTable.ANSPGRANSAUFBBERRow
          Get
            Dim _tabANSPGRANSAUFBBER As ANSPGRANSAUFBBERTable = CType(GetSafeChildTableProperties("ANSPGRANSAUFBBER"), ANSPGRANSAUFBBERTable)
            Dim ind As ModelRowCollection = _tabANSPGRANSAUFBBER.IndexContainer.GetIndex(_tabANSPGRANSAUFBBER.REFPKEYColumn).Rows(PKEY)
            If ind.Count = 0 Then
              Dim row As ANSPGRANSAUFBBERTable.ANSPGRANSAUFBBERRow = CType(_tabANSPGRANSAUFBBER.NewRow, ANSPGRANSAUFBBERTable.ANSPGRANSAUFBBERRow)

              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = PKEY


              _tabANSPGRANSAUFBBER.AddRow(row)
              Return row
            Else
              Return CType(ind.Item(0), ANSPGRANSAUFBBERTable.ANSPGRANSAUFBBERRow)
            End If
          End Get
        End Property

        ''' <summary>
        ''' Code and description pair for ANSPGRANSAUFBBER. A setter call with the value VALUEDB
        ''' already holds still resolves the child row, and creates it on first access, even though
        ''' nothing is then written.
        ''' </summary>
        Public Property ANSPGRANSAUFB As String
          Get
            Return ANSPGRANSAUFBBER_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            Dim r As ANSPGRANSAUFBBERTable.ANSPGRANSAUFBBERRow = ANSPGRANSAUFBBER_Row

            If Not CommonFunctions.Compare.String.Invoke(r.VALUEDB, Value) Then
              r.VALUEDB = Value
              r.VALUE = Value

            End If
          End Set
        End Property

        ''' <summary>
        ''' Description for ANSPGRANSAUFBBER, read from VALUE of the same child row the code comes
        ''' from.
        ''' </summary>
        Public ReadOnly Property ANSPGRANSAUFB_DESC() As String
          Get
            Return ANSPGRANSAUFBBER_Row.VALUE
          End Get
        End Property

      End Class       'BV_ANSPGRLFDNRBERRow

    End Class           'BV_ANSPGRLFDNRBERTable

    ''' <summary>
    ''' Value table for ANSPGRLFDNRBER. Each row has its own PKEY, a REFPKEY pointing at a
    ''' BV_ANSPGRLFDNRBER row, IDX, and five string columns. VALUEDB carries the code and VALUE its
    ''' description; the other three are only stored, read and mapped into the view.
    ''' </summary>
    Public Class ANSPGRLFDNRBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is flagged IsPKey; rows created through the parent row's accessors get a GUID here.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX defaults to 0, and the parent row's accessors never set it, so the child rows they
      ''' create keep 0.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Bare constructor used by Clone; unlike the public one, it gives the table no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ANSPGRLFDNRBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Attaches the table to a BV_ANSPGRLFDNRBERTable parent. CreateChildTables calls this, and
      ''' the parent later finds the table by the name passed here.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_ANSPGRLFDNRBERTable)
        MyBase.New("ANSPGRLFDNRBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Copies only Expressions and ExtendedProperties into a new table built without a parent;
      ''' rows are not copied.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        'NOT NEEDED for VIEWS so far
        Dim _res As ObroFen.Data.ModelTable = New BV_ANSPGRLFDNRBERView.ANSPGRLFDNRBERTable()

        Expressions.CopyTo(_res.Expressions)
        ExtendedProperties.CopyTo(_res.ExtendedProperties)
        Return _res
      End Function

      ''' <summary>
      ''' Adds the key columns first, then IDX and the five value columns; this order differs from
      ''' the parent table, where IDX comes first.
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
      ''' Gives each new child row its RowIdentifier as primary key; when the row comes from the
      ''' parent row's accessor, PKEY is then set to a GUID before the row is added.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        'init row, MUST be overwritten for every class

        result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier

        Return result

      End Function            'InitRow

      ''' <summary>
      ''' Builds a typed row bound to this table and runs InitRow on it without adding it; the
      ''' parent row's ANSPGRLFDNRBER_Row calls AddRow itself afterwards.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase

        Dim _row As ANSPGRLFDNRBERRow = New ANSPGRLFDNRBERRow(Me)

        Return InitRow(_row)

      End Function


      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          'needed by DataSet
          Return GetType(ANSPGRLFDNRBERRow)
        End Get
      End Property

      ''' <summary>
      ''' ViewTable marks this as a value table under the View-kind parent.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ViewTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the value table. Every property casts _container to ANSPGRLFDNRBERTable, so
      ''' it works only on rows whose container is that table.
      ''' </summary>
      Public Class ANSPGRLFDNRBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As ANSPGRLFDNRBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(CType(_container, ANSPGRLFDNRBERTable).PKEYColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRLFDNRBERTable).PKEYColumn, vaule)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, ANSPGRLFDNRBERTable).REFPKEYColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRLFDNRBERTable).REFPKEYColumn, vaule)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, ANSPGRLFDNRBERTable).IDXColumn)
          End Get
          Set(ByVal vaule As Integer)
            Me.Set(CType(_container, ANSPGRLFDNRBERTable).IDXColumn, vaule)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is the text that the parent row's ANSPGRLFDNR_DESC returns; VALUEDB below holds
        ''' the code.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(CType(_container, ANSPGRLFDNRBERTable).VALUEColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRLFDNRBERTable).VALUEColumn, vaule)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(_container, ANSPGRLFDNRBERTable).VALUEFICColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRLFDNRBERTable).VALUEFICColumn, vaule)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(_container, ANSPGRLFDNRBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRLFDNRBERTable).VALUEQMODEColumn, vaule)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, ANSPGRLFDNRBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRLFDNRBERTable).VALUEINFOCONDPARAMColumn, vaule)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the code; the parent row's setter compares against this column to decide
        ''' whether to write.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(_container, ANSPGRLFDNRBERTable).VALUEDBColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRLFDNRBERTable).VALUEDBColumn, vaule)
          End Set
        End Property

      End Class       'ANSPGRLFDNRBERRow

    End Class           'ANSPGRLFDNRBERTable


    ''' <summary>
    ''' Value table for ANSPGRMITGLBER, laid out and behaving like ANSPGRLFDNRBERTable apart from
    ''' its name and row class. CreateColumns reads the same five column fields from each child
    ''' table, so the five tables must keep the same column set.
    ''' </summary>
    Public Class ANSPGRMITGLBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Bare constructor for Clone, with no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ANSPGRMITGLBER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As BV_ANSPGRLFDNRBERTable)
        MyBase.New("ANSPGRMITGLBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Returns a new parentless table with this table's Expressions and ExtendedProperties, and
      ''' no rows.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        'NOT NEEDED for VIEWS so far
        Dim _res As ObroFen.Data.ModelTable = New BV_ANSPGRLFDNRBERView.ANSPGRMITGLBERTable()

        Expressions.CopyTo(_res.Expressions)
        ExtendedProperties.CopyTo(_res.ExtendedProperties)
        Return _res
      End Function

      ''' <summary>
      ''' Same column order as the other value tables: keys, then IDX, then the five string columns.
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
      ''' Keys each new row by its RowIdentifier; the parent row's ANSPGRMITGLBER_Row replaces PKEY
      ''' with a GUID before adding it.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        'init row, MUST be overwritten for every class

        result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier

        Return result

      End Function            'InitRow

      ''' <summary>
      ''' Creates and initialises a row without adding it to the table.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase

        Dim _row As ANSPGRMITGLBERRow = New ANSPGRMITGLBERRow(Me)

        Return InitRow(_row)

      End Function


      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          'needed by DataSet
          Return GetType(ANSPGRMITGLBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ViewTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for ANSPGRMITGLBER. Each property casts _container to ANSPGRMITGLBERTable and
      ''' throws InvalidCastException on a row held by another table type.
      ''' </summary>
      Public Class ANSPGRMITGLBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As ANSPGRMITGLBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(CType(_container, ANSPGRMITGLBERTable).PKEYColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRMITGLBERTable).PKEYColumn, vaule)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, ANSPGRMITGLBERTable).REFPKEYColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRMITGLBERTable).REFPKEYColumn, vaule)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, ANSPGRMITGLBERTable).IDXColumn)
          End Get
          Set(ByVal vaule As Integer)
            Me.Set(CType(_container, ANSPGRMITGLBERTable).IDXColumn, vaule)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(CType(_container, ANSPGRMITGLBERTable).VALUEColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRMITGLBERTable).VALUEColumn, vaule)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(_container, ANSPGRMITGLBERTable).VALUEFICColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRMITGLBERTable).VALUEFICColumn, vaule)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(_container, ANSPGRMITGLBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRMITGLBERTable).VALUEQMODEColumn, vaule)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, ANSPGRMITGLBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRMITGLBERTable).VALUEINFOCONDPARAMColumn, vaule)
          End Set
        End Property

        ''' <summary>
        ''' Code column that the parent's ANSPGRMITGL setter compares before writing.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(_container, ANSPGRMITGLBERTable).VALUEDBColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRMITGLBERTable).VALUEDBColumn, vaule)
          End Set
        End Property

      End Class       'ANSPGRMITGLBERRow

    End Class           'ANSPGRMITGLBERTable


    ''' <summary>
    ''' Value table for ANSPGRKRZNAMEBER, with the same structure. Its name string must match the
    ''' lookup keys used in CreateColumns and in ANSPGRKRZNAMEBER_Row.
    ''' </summary>
    Public Class ANSPGRKRZNAMEBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      Protected Sub New()
        MyBase.New("ANSPGRKRZNAMEBER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As BV_ANSPGRLFDNRBERTable)
        MyBase.New("ANSPGRKRZNAMEBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Copies Expressions and ExtendedProperties into a fresh table from the bare constructor;
      ''' rows and parent are not carried over.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        'NOT NEEDED for VIEWS so far
        Dim _res As ObroFen.Data.ModelTable = New BV_ANSPGRLFDNRBERView.ANSPGRKRZNAMEBERTable()

        Expressions.CopyTo(_res.Expressions)
        ExtendedProperties.CopyTo(_res.ExtendedProperties)
        Return _res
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

      ''' <summary>
      ''' Stamps the primary key column with RowIdentifier as each row is made.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        'init row, MUST be overwritten for every class

        result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier

        Return result

      End Function            'InitRow

      ''' <summary>
      ''' Row is made and initialised but not added; the caller decides when it joins the table.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase

        Dim _row As ANSPGRKRZNAMEBERRow = New ANSPGRKRZNAMEBERRow(Me)

        Return InitRow(_row)

      End Function


      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          'needed by DataSet
          Return GetType(ANSPGRKRZNAMEBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ViewTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for ANSPGRKRZNAMEBER; every property goes through the container cast to
      ''' ANSPGRKRZNAMEBERTable.
      ''' </summary>
      Public Class ANSPGRKRZNAMEBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As ANSPGRKRZNAMEBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(CType(_container, ANSPGRKRZNAMEBERTable).PKEYColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRKRZNAMEBERTable).PKEYColumn, vaule)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, ANSPGRKRZNAMEBERTable).REFPKEYColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRKRZNAMEBERTable).REFPKEYColumn, vaule)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, ANSPGRKRZNAMEBERTable).IDXColumn)
          End Get
          Set(ByVal vaule As Integer)
            Me.Set(CType(_container, ANSPGRKRZNAMEBERTable).IDXColumn, vaule)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(CType(_container, ANSPGRKRZNAMEBERTable).VALUEColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRKRZNAMEBERTable).VALUEColumn, vaule)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(_container, ANSPGRKRZNAMEBERTable).VALUEFICColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRKRZNAMEBERTable).VALUEFICColumn, vaule)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(_container, ANSPGRKRZNAMEBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRKRZNAMEBERTable).VALUEQMODEColumn, vaule)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, ANSPGRKRZNAMEBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRKRZNAMEBERTable).VALUEINFOCONDPARAMColumn, vaule)
          End Set
        End Property

        ''' <summary>
        ''' Code column for ANSPGRKRZNAMEBER; VALUE beside it holds the description.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(_container, ANSPGRKRZNAMEBERTable).VALUEDBColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRKRZNAMEBERTable).VALUEDBColumn, vaule)
          End Set
        End Property

      End Class       'ANSPGRKRZNAMEBERRow

    End Class           'ANSPGRKRZNAMEBERTable


    ''' <summary>
    ''' Value table for ANSPGRP02SRCBER, built, cloned and keyed like the other four value tables.
    ''' </summary>
    Public Class ANSPGRP02SRCBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      Protected Sub New()
        MyBase.New("ANSPGRP02SRCBER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As BV_ANSPGRLFDNRBERTable)
        MyBase.New("ANSPGRP02SRCBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clone keeps only Expressions and ExtendedProperties, without rows or a parent table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        'NOT NEEDED for VIEWS so far
        Dim _res As ObroFen.Data.ModelTable = New BV_ANSPGRLFDNRBERView.ANSPGRP02SRCBERTable()

        Expressions.CopyTo(_res.Expressions)
        ExtendedProperties.CopyTo(_res.ExtendedProperties)
        Return _res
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

        'init row, MUST be overwritten for every class

        result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier

        Return result

      End Function            'InitRow

      ''' <summary>
      ''' Creates a typed row and passes it through InitRow, leaving AddRow to the caller.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase

        Dim _row As ANSPGRP02SRCBERRow = New ANSPGRP02SRCBERRow(Me)

        Return InitRow(_row)

      End Function


      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          'needed by DataSet
          Return GetType(ANSPGRP02SRCBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ViewTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for ANSPGRP02SRCBER; every property reaches its column through the container
      ''' cast to ANSPGRP02SRCBERTable.
      ''' </summary>
      Public Class ANSPGRP02SRCBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As ANSPGRP02SRCBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(CType(_container, ANSPGRP02SRCBERTable).PKEYColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRP02SRCBERTable).PKEYColumn, vaule)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, ANSPGRP02SRCBERTable).REFPKEYColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRP02SRCBERTable).REFPKEYColumn, vaule)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, ANSPGRP02SRCBERTable).IDXColumn)
          End Get
          Set(ByVal vaule As Integer)
            Me.Set(CType(_container, ANSPGRP02SRCBERTable).IDXColumn, vaule)
          End Set
        End Property

        ''' <summary>
        ''' Description text returned by the parent row's ANSPGRP02SRC_DESC.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(CType(_container, ANSPGRP02SRCBERTable).VALUEColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRP02SRCBERTable).VALUEColumn, vaule)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(_container, ANSPGRP02SRCBERTable).VALUEFICColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRP02SRCBERTable).VALUEFICColumn, vaule)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(_container, ANSPGRP02SRCBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRP02SRCBERTable).VALUEQMODEColumn, vaule)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, ANSPGRP02SRCBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRP02SRCBERTable).VALUEINFOCONDPARAMColumn, vaule)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(_container, ANSPGRP02SRCBERTable).VALUEDBColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRP02SRCBERTable).VALUEDBColumn, vaule)
          End Set
        End Property

      End Class       'ANSPGRP02SRCBERRow

    End Class           'ANSPGRP02SRCBERTable


    ''' <summary>
    ''' Value table for ANSPGRANSAUFBBER, the fifth child table CreateChildTables makes, with the
    ''' same eight columns as the others.
    ''' </summary>
    Public Class ANSPGRANSAUFBBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      Protected Sub New()
        MyBase.New("ANSPGRANSAUFBBER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As BV_ANSPGRLFDNRBERTable)
        MyBase.New("ANSPGRANSAUFBBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clone copies Expressions and ExtendedProperties only; the new table has no parent and no
      ''' rows.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        'NOT NEEDED for VIEWS so far
        Dim _res As ObroFen.Data.ModelTable = New BV_ANSPGRLFDNRBERView.ANSPGRANSAUFBBERTable()

        Expressions.CopyTo(_res.Expressions)
        ExtendedProperties.CopyTo(_res.ExtendedProperties)
        Return _res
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

        'init row, MUST be overwritten for every class

        result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier

        Return result

      End Function            'InitRow

      ''' <summary>
      ''' Creates a row and runs InitRow on it without adding it; ANSPGRANSAUFBBER_Row adds it after
      ''' setting its keys.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase

        Dim _row As ANSPGRANSAUFBBERRow = New ANSPGRANSAUFBBERRow(Me)

        Return InitRow(_row)

      End Function


      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          'needed by DataSet
          Return GetType(ANSPGRANSAUFBBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ViewTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for ANSPGRANSAUFBBER, reached through the container cast to
      ''' ANSPGRANSAUFBBERTable.
      ''' </summary>
      Public Class ANSPGRANSAUFBBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As ANSPGRANSAUFBBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(CType(_container, ANSPGRANSAUFBBERTable).PKEYColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRANSAUFBBERTable).PKEYColumn, vaule)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, ANSPGRANSAUFBBERTable).REFPKEYColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRANSAUFBBERTable).REFPKEYColumn, vaule)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, ANSPGRANSAUFBBERTable).IDXColumn)
          End Get
          Set(ByVal vaule As Integer)
            Me.Set(CType(_container, ANSPGRANSAUFBBERTable).IDXColumn, vaule)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(CType(_container, ANSPGRANSAUFBBERTable).VALUEColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRANSAUFBBERTable).VALUEColumn, vaule)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(_container, ANSPGRANSAUFBBERTable).VALUEFICColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRANSAUFBBERTable).VALUEFICColumn, vaule)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(_container, ANSPGRANSAUFBBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRANSAUFBBERTable).VALUEQMODEColumn, vaule)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, ANSPGRANSAUFBBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRANSAUFBBERTable).VALUEINFOCONDPARAMColumn, vaule)
          End Set
        End Property

        ''' <summary>
        ''' Code column for ANSPGRANSAUFBBER; the parent's setter writes it before VALUE.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(_container, ANSPGRANSAUFBBERTable).VALUEDBColumn)
          End Get
          Set(ByVal vaule As String)
            Me.Set(CType(_container, ANSPGRANSAUFBBERTable).VALUEDBColumn, vaule)
          End Set
        End Property

      End Class       'ANSPGRANSAUFBBERRow

    End Class           'ANSPGRANSAUFBBERTable

    ''' <summary>
    '''BV_ANSPGRLFDNRBER (VIEW) ROW API
    ''' </summary>

    Partial Public Class BV_ANSPGRLFDNRBERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Read and write access to the view column built from the VALUE column of ANSPGRLFDNRBER.
      ''' The DisplayName gives it the _DESC label, in line with the table row's ANSPGRLFDNR_DESC,
      ''' which also reads VALUE.
      ''' </summary>
      <DisplayName("ANSPGRLFDNRBER_DESC")>
      Public Property ANSPGRLFDNRBER_VALUE As String
        Get
          ' The cast of _container to BV_ANSPGRLFDNRBERView throws InvalidCastException if this
          ' row view belongs to a view of another type.
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEColumn)

        End Get

        Set(ByVal value As String)
          ' This setter writes the view column directly; it does none of the comparison or copying
          ' into VALUEDB that the ANSPGRLFDNR setter on the table row performs.
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their own column names as labels; only
      ''' VALUE and VALUEDB are relabelled.
      ''' </summary>
      <DisplayName("ANSPGRLFDNRBER_VALUEFIC")>
      Public Property ANSPGRLFDNRBER_VALUEFIC As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEFICColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("ANSPGRLFDNRBER_VALUEQMODE")>
      Public Property ANSPGRLFDNRBER_VALUEQMODE As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEQMODEColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("ANSPGRLFDNRBER_VALUEINFOCONDPARAM")>
      Public Property ANSPGRLFDNRBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEINFOCONDPARAMColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is labelled with the bare table name, so for display the code takes the plain name
      ''' and the description takes the _DESC one.
      ''' </summary>
      <DisplayName("ANSPGRLFDNRBER")>
      Public Property ANSPGRLFDNRBER_VALUEDB As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEDBColumn)

        End Get

        Set(ByVal value As String)
          ' Writing the code here leaves ANSPGRLFDNRBER_VALUE as it was; to keep code and
          ' description together, both must be set.
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRLFDNRBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' ANSPGRMITGLBER group, with the same labelling: the VALUE column gets the _DESC label.
      ''' </summary>
      <DisplayName("ANSPGRMITGLBER_DESC")>
      Public Property ANSPGRMITGLBER_VALUE As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("ANSPGRMITGLBER_VALUEFIC")>
      Public Property ANSPGRMITGLBER_VALUEFIC As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEFICColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("ANSPGRMITGLBER_VALUEQMODE")>
      Public Property ANSPGRMITGLBER_VALUEQMODE As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEQMODEColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("ANSPGRMITGLBER_VALUEINFOCONDPARAM")>
      Public Property ANSPGRMITGLBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEINFOCONDPARAMColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Code column of the ANSPGRMITGLBER group, labelled ANSPGRMITGLBER.
      ''' </summary>
      <DisplayName("ANSPGRMITGLBER")>
      Public Property ANSPGRMITGLBER_VALUEDB As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEDBColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRMITGLBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' ANSPGRKRZNAMEBER group; every property here reads and writes through the view's typed
      ''' column accessors.
      ''' </summary>
      <DisplayName("ANSPGRKRZNAMEBER_DESC")>
      Public Property ANSPGRKRZNAMEBER_VALUE As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("ANSPGRKRZNAMEBER_VALUEFIC")>
      Public Property ANSPGRKRZNAMEBER_VALUEFIC As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEFICColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("ANSPGRKRZNAMEBER_VALUEQMODE")>
      Public Property ANSPGRKRZNAMEBER_VALUEQMODE As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEQMODEColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("ANSPGRKRZNAMEBER_VALUEINFOCONDPARAM")>
      Public Property ANSPGRKRZNAMEBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEINFOCONDPARAMColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Code column of the ANSPGRKRZNAMEBER group; like every setter in this class, it writes only
      ''' its own column.
      ''' </summary>
      <DisplayName("ANSPGRKRZNAMEBER")>
      Public Property ANSPGRKRZNAMEBER_VALUEDB As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEDBColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRKRZNAMEBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' ANSPGRP02SRCBER group, labelled like the groups before it.
      ''' </summary>
      <DisplayName("ANSPGRP02SRCBER_DESC")>
      Public Property ANSPGRP02SRCBER_VALUE As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRP02SRCBER_VALUEColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRP02SRCBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("ANSPGRP02SRCBER_VALUEFIC")>
      Public Property ANSPGRP02SRCBER_VALUEFIC As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRP02SRCBER_VALUEFICColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRP02SRCBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("ANSPGRP02SRCBER_VALUEQMODE")>
      Public Property ANSPGRP02SRCBER_VALUEQMODE As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRP02SRCBER_VALUEQMODEColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRP02SRCBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("ANSPGRP02SRCBER_VALUEINFOCONDPARAM")>
      Public Property ANSPGRP02SRCBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRP02SRCBER_VALUEINFOCONDPARAMColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRP02SRCBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Code column of the ANSPGRP02SRCBER group, shown under the bare table name.
      ''' </summary>
      <DisplayName("ANSPGRP02SRCBER")>
      Public Property ANSPGRP02SRCBER_VALUEDB As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRP02SRCBER_VALUEDBColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRP02SRCBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Last group, ANSPGRANSAUFBBER; its VALUE column carries the _DESC label.
      ''' </summary>
      <DisplayName("ANSPGRANSAUFBBER_DESC")>
      Public Property ANSPGRANSAUFBBER_VALUE As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("ANSPGRANSAUFBBER_VALUEFIC")>
      Public Property ANSPGRANSAUFBBER_VALUEFIC As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEFICColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("ANSPGRANSAUFBBER_VALUEQMODE")>
      Public Property ANSPGRANSAUFBBER_VALUEQMODE As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEQMODEColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("ANSPGRANSAUFBBER_VALUEINFOCONDPARAM")>
      Public Property ANSPGRANSAUFBBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEINFOCONDPARAMColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Code column of the last group. With it, the row view exposes all 25 view columns built in
      ''' CreateColumns, five per child table.
      ''' </summary>
      <DisplayName("ANSPGRANSAUFBBER")>
      Public Property ANSPGRANSAUFBBER_VALUEDB As String
        Get
          Return Me.Get(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEDBColumn)

        End Get

        Set(ByVal value As String)
          Me.Set(CType(_container, BV_ANSPGRLFDNRBERView).ANSPGRANSAUFBBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class           'BV_ANSPGRLFDNRBERRowView

  End Class             'BV_ANSPGRLFDNRBERView


End Namespace
