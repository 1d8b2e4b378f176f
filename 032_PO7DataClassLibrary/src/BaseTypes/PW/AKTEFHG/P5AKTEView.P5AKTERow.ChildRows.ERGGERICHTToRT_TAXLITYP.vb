Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.PW.AKTEFHG
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Defaults
Imports ObroFen.Data.Filter
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Utils

Namespace BaseTypes.PW.AKTEFHG
Partial Public Class P5AKTEView
  Inherits ObroFen.Data.Specialized.ModelView
#Region "P5AKTE"
  Partial Public Class P5AKTETable
    Inherits ObroFen.Data.Specialized.ModelTable


    Partial Public Class P5AKTERow
      Inherits ObroFen.Data.ModelRow


#Region "FHSMHG IO.P5AKTE.ERFBETEIL"

#End Region

#Region "IO.P5AKTE.PKEY, Primary key,ELSTERKEY1.000CCCCC.LnAAANN"
      ''' <summary>
      ''' fist daughter table for ModelTable "BV_ERGGERICHTBER"
      ''' </summary>
      ''' <value>
      ''' Becomes Primary table for SubClass BV_ERGGERICHTBER \Child-table 
      ''' </value>
      ''' <returns>
      ''' Retrieves the table from Me contianer!
      ''' if row is not loaded, creates it
      ''' this must BE USED to access
      ''' Only RowCollection placed as PrimaryChildTable will have this access
      ''' </returns>
      Public ReadOnly Property BV_ERGGERICHTBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow
        Get
          Dim resultRow As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow
          ' The name must match the child table's name. The cast fails if the table returned is of
          ' another type.
          Dim tblBV_ERGGERICHTBER = CType(Me.GetSafeChildTableProperties("BV_ERGGERICHTBER"), BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable)
          ' Only rows whose REFPKEY equals this record's PKEY are in rowCol, so this record's PKEY
          ' must be set before any child row is read or created.
          Dim rowCol As ModelRowCollection = tblBV_ERGGERICHTBER.IndexContainer.GetIndex(tblBV_ERGGERICHTBER.REFPKEYColumn).Rows(Me.PKEY)
          ' rowIndex is a position within this record's child rows, not a stored key. An existing
          ' row is returned as it is, even when ensureRow is True.
          If rowCol.Count > rowIndex Then
            resultRow = CType(rowCol(rowIndex), BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)
          ElseIf ensureRow Then
            ' The loop appends rows until this record has rowIndex + 1 child rows, so any gap is
            ' filled with blank rows. With 2 existing rows and rowIndex 4, rows with IDX 2, 3 and
            ' 4 are added and the one with IDX 4 is returned.
            Do
              resultRow = CType(tblBV_ERGGERICHTBER.NewRow(), BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)
              ' The "N" format gives 32 hex digits without hyphens. Each added row, including gap
              ' fillers, gets a fresh key.
              resultRow.PKEY = Guid.NewGuid.ToString("N")
              ' The lookup above selects child rows whose REFPKEY equals Me.PKEY. A row given any
              ' other value here would not be counted in rowCol.
              resultRow.REFPKEY = Me.PKEY
              ' Count is read before AddRow, so IDX equals the new row's position in the
              ' collection. Starting from an empty collection, the first added row gets 0 and the
              ' next gets 1.
              resultRow.IDX = rowCol.Count()
              ' The loop condition rereads rowCol.Count, so the loop ends only if AddRow makes the
              ' new row appear in the collection fetched above. If it does not, this never stops.
              tblBV_ERGGERICHTBER.AddRow(resultRow)
            Loop While rowCol.Count <= rowIndex
          Else
            ' Without ensureRow, a read past the end returns Nothing and adds no row. The field
            ' getters below rely on this to stay side-effect free.
            resultRow = Nothing
          End If
          Return resultRow
        End Get
      End Property
      ''' <summary>
      ''' cast Me to ModelRowContainer and access childrows using IndexColumn
      ''' first daughter table for ModelTable BV_ERGGERICHTBER
      ''' </summary>
      ''' <value>
      ''' Enumerable rowset of  BV_ERGGERICHTBERRows
      ''' </value>
      ''' <remarks>
      ''' The index container in the Modelview should contain all indexes
      ''' in the data-table, and enable fast retrieving according to index-schema
      ''' </remarks>
      Public ReadOnly Property BV_ERGGERICHTBER_Rows As IEnumerable(Of BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)
        Get
          ' Same table name and lookup as BV_ERGGERICHTBER_Row, so both members see the same rows.
          Dim tblBV_ERGGERICHTBER = CType(Me.GetSafeChildTableProperties("BV_ERGGERICHTBER"), BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable)
          Dim rowCol As ModelRowCollection = tblBV_ERGGERICHTBER.IndexContainer.GetIndex(tblBV_ERGGERICHTBER.REFPKEYColumn).Rows(Me.PKEY)
          ' Reading through here never adds rows. The rows come back in the order of the index
          ' collection, which is the order rowIndex counts in.
          Return rowCol.AsEnumerable(Of BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)()
        End Get
      End Property

#End Region

#Region "IO.P5AKTE.BV_ERGGERICHTBER"
#Region " NO EINL-FLD IO.P5AKTE.BV_ERGGERICHTBER.ERGGERICHT"
    ' ERFPAR_C: UseFHSDataAccessors3:Des ERGGERICHTBER.ERGGERICHT
    Public Property ERGGERICHTEl(index As Integer) As String
        Get
          ' No ensureRow is passed, so the False default applies and the read cannot add rows.
          Dim bvERGGERICHTRow As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow = Me.BV_ERGGERICHTBER_Row(index)
          ' ?. turns a missing row into Nothing, so reading an unset position returns Nothing
          ' instead of failing, and never creates rows.
          Return bvERGGERICHTRow?.ERGGERICHT
        End Get
        Set(value As String)
          ' True makes the accessor create every missing row up to index first. Writing Nothing at
          ' index 5 on a record with no rows still leaves six rows.
          Me.BV_ERGGERICHTBER_Row(index, True).ERGGERICHT = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_ERGGERICHTBER.ERGVERFART"
    ' ERFPAR_C: UseFHSDataAccessors3:Des ERGGERICHTBER.ERGVERFART
    Public Property ERGVERFARTEl(index As Integer) As String
        Get
          Dim bvERGVERFARTRow As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow = Me.BV_ERGGERICHTBER_Row(index)
          Return bvERGVERFARTRow?.ERGVERFART
        End Get
        Set(value As String)
          Me.BV_ERGGERICHTBER_Row(index, True).ERGVERFART = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_ERGGERICHTBER.ERGDATEINR"
    ' ERFPAR_C: UseFHSDataAccessors3:Des ERGGERICHTBER.ERGDATEINR
    Public Property ERGDATEINREl(index As Integer) As String
        Get
          Dim bvERGDATEINRRow As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow = Me.BV_ERGGERICHTBER_Row(index)
          Return bvERGDATEINRRow?.ERGDATEINR
        End Get
        Set(value As String)
          Me.BV_ERGGERICHTBER_Row(index, True).ERGDATEINR = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_ERGGERICHTBER.ERGTXT"
    ' ERFPAR_C: UseFHSDataAccessors3:Des ERGGERICHTBER.ERGTXT
    Public Property ERGTXTEl(index As Integer) As String
        Get
          Dim bvERGTXTRow As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow = Me.BV_ERGGERICHTBER_Row(index)
          Return bvERGTXTRow?.ERGTXT
        End Get
        Set(value As String)
          Me.BV_ERGGERICHTBER_Row(index, True).ERGTXT = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_ERGGERICHTBER.ERGZNR"
    ' ERFPAR_C: UseFHSDataAccessors3:Des ERGGERICHTBER.ERGZNR
    Public Property ERGZNREl(index As Integer) As String
        Get
          Dim bvERGZNRRow As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow = Me.BV_ERGGERICHTBER_Row(index)
          Return bvERGZNRRow?.ERGZNR
        End Get
        Set(value As String)
          Me.BV_ERGGERICHTBER_Row(index, True).ERGZNR = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_ERGGERICHTBER.ERGAKTZEI"
    ' ERFPAR_C: UseFHSDataAccessors3:Des ERGGERICHTBER.ERGAKTZEI
    Public Property ERGAKTZEIEl(index As Integer) As String
        Get
          Dim bvERGAKTZEIRow As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow = Me.BV_ERGGERICHTBER_Row(index)
          Return bvERGAKTZEIRow?.ERGAKTZEI
        End Get
        Set(value As String)
          Me.BV_ERGGERICHTBER_Row(index, True).ERGAKTZEI = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_ERGGERICHTBER.ERGDATVERK"
    ' ERFPAR_C: UseFHSDataAccessors3:Des ERGGERICHTBER.ERGDATVERK
    Public Property ERGDATVERKEl(index As Integer) As String
        Get
          Dim bvERGDATVERKRow As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow = Me.BV_ERGGERICHTBER_Row(index)
          Return bvERGDATVERKRow?.ERGDATVERK
        End Get
        Set(value As String)
          Me.BV_ERGGERICHTBER_Row(index, True).ERGDATVERK = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_ERGGERICHTBER.ERGDATZUG"
    ' ERFPAR_C: UseFHSDataAccessors3:Des ERGGERICHTBER.ERGDATZUG
    Public Property ERGDATZUGEl(index As Integer) As String
        Get
          Dim bvERGDATZUGRow As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow = Me.BV_ERGGERICHTBER_Row(index)
          Return bvERGDATZUGRow?.ERGDATZUG
        End Get
        Set(value As String)
          Me.BV_ERGGERICHTBER_Row(index, True).ERGDATZUG = value
        End Set
      End Property
#End Region
#End Region

#Region "KLASSMRBER"
      ''' <summary>
    ''' fist daughter table for ModelTable "BV_KLASSMRBER"
    ''' </summary>
    ''' <value>
    ''' Becomes Primary table for SubClass BV_KLASSMRBER \Child-table 
    ''' </value>
    ''' <returns>
    ''' Retrieves the table from Me contianer!
    ''' if row is not loaded, creates it
    ''' this must BE USED to access
    ''' Only RowCollection placed as PrimaryChildTable will have this access
    ''' </returns>
    Public ReadOnly Property BV_KLASSMRBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow
      Get
        ' Same lookup-or-create pattern as BV_ERGGERICHTBER_Row. A change to one copy does not
        ' reach the others, so keep all six in step.
        Dim resultRow As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow
        Dim tblBV_KLASSMRBER = CType(Me.GetSafeChildTableProperties("BV_KLASSMRBER"), BV_KLASSMRBERView.BV_KLASSMRBERTable)
        Dim rowCol As ModelRowCollection = tblBV_KLASSMRBER.IndexContainer.GetIndex(tblBV_KLASSMRBER.REFPKEYColumn).Rows(Me.PKEY)
        If rowCol.Count > rowIndex Then
          resultRow = CType(rowCol(rowIndex), BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)
        ElseIf ensureRow Then
          ' Adds blank rows until rowIndex exists. Each new IDX is the collection count before
          ' that row is added.
          Do
            resultRow = CType(tblBV_KLASSMRBER.NewRow(), BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)
            resultRow.PKEY = Guid.NewGuid.ToString("N")
            resultRow.REFPKEY = Me.PKEY
            resultRow.IDX = rowCol.Count()
            ' Termination depends on this AddRow growing rowCol, as in the other accessors.
            tblBV_KLASSMRBER.AddRow(resultRow)
          Loop While rowCol.Count <= rowIndex
        Else
          ' A read past the end returns Nothing and adds no row.
          resultRow = Nothing
        End If
        Return resultRow
      End Get
    End Property
    ''' <summary>
    ''' cast Me to ModelRowContainer and access childrows using IndexColumn
    ''' first daughter table for ModelTable BV_KLASSMRBER
    ''' </summary>
    ''' <value>
    ''' Enumerable rowset of  BV_KLASSMRBERRows
    ''' </value>
    ''' <remarks>
    ''' The index container in the Modelview should contain all indexes
    ''' in the data-table, and enable fast retrieving according to index-schema
    ''' </remarks>
    Public ReadOnly Property BV_KLASSMRBER_Rows As IEnumerable(Of BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)
      Get
        Dim tblBV_KLASSMRBER = CType(Me.GetSafeChildTableProperties("BV_KLASSMRBER"), BV_KLASSMRBERView.BV_KLASSMRBERTable)
        Dim rowCol As ModelRowCollection = tblBV_KLASSMRBER.IndexContainer.GetIndex(tblBV_KLASSMRBER.REFPKEYColumn).Rows(Me.PKEY)
        Return rowCol.AsEnumerable(Of BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow)()
      End Get
    End Property
#Region " NO EINL-FLD IO.P5AKTE.BV_KLASSMRBER.KLASSMRANZ"
    ' ERFPAR_C: UseFHSDataAccessors3:Des KLASSMRBER.KLASSMRANZ
    Public Property KLASSMRANZEl(index As Integer) As String
        Get
          ' Reads pass no ensureRow and cannot add rows. A missing row yields Nothing through ?.
          ' below.
          Dim bvKLASSMRANZRow As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow = Me.BV_KLASSMRBER_Row(index)
          Return bvKLASSMRANZRow?.KLASSMRANZ
        End Get
        Set(value As String)
          ' Writing at an index beyond the current rows first fills the gap with blank rows.
          Me.BV_KLASSMRBER_Row(index, True).KLASSMRANZ = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_KLASSMRBER.KLASSMR"
    ' ERFPAR_C: UseFHSDataAccessors3:Des KLASSMRBER.KLASSMR
    Public Property KLASSMREl(index As Integer) As String
        Get
          Dim bvKLASSMRRow As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow = Me.BV_KLASSMRBER_Row(index)
          Return bvKLASSMRRow?.KLASSMR
        End Get
        Set(value As String)
          Me.BV_KLASSMRBER_Row(index, True).KLASSMR = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_KLASSMRBER.KLASSMRANZMAN"
    ' ERFPAR_C: UseFHSDataAccessors3:Des KLASSMRBER.KLASSMRANZMAN
    Public Property KLASSMRANZMANEl(index As Integer) As String
        Get
          Dim bvKLASSMRANZMANRow As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow = Me.BV_KLASSMRBER_Row(index)
          Return bvKLASSMRANZMANRow?.KLASSMRANZMAN
        End Get
        Set(value As String)
          Me.BV_KLASSMRBER_Row(index, True).KLASSMRANZMAN = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_KLASSMRBER.KLASSMRNAT"
    ' ERFPAR_C: UseFHSDataAccessors3:Des KLASSMRBER.KLASSMRNAT
    Public Property KLASSMRNATEl(index As Integer) As String
        Get
          Dim bvKLASSMRNATRow As BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow = Me.BV_KLASSMRBER_Row(index)
          Return bvKLASSMRNATRow?.KLASSMRNAT
        End Get
        Set(value As String)
          Me.BV_KLASSMRBER_Row(index, True).KLASSMRNAT = value
        End Set
      End Property
#End Region
#End Region

#Region "BETRAGIDBER"
      ''' <summary>
      ''' fist daughter table for ModelTable "BV_BETRAGIDBER"
      ''' </summary>
      ''' <value>
        ''' Becomes Primary table for SubClass BV_BETRAGIDBER \Child-table 
      ''' </value>
      ''' <returns>
      ''' Retrieves the table from Me contianer!
      ''' if row is not loaded, creates it
      ''' this must BE USED to access
      ''' Only RowCollection placed as PrimaryChildTable will have this access
      ''' </returns>
      Public ReadOnly Property BV_BETRAGIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow
        Get
          ' Same lookup-or-create pattern as BV_ERGGERICHTBER_Row. Keep it in step with the other
          ' copies.
          Dim resultRow As BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow
          Dim tblBV_BETRAGIDBER = CType(Me.GetSafeChildTableProperties("BV_BETRAGIDBER"), BV_BETRAGIDBERView.BV_BETRAGIDBERTable)
          Dim rowCol As ModelRowCollection = tblBV_BETRAGIDBER.IndexContainer.GetIndex(tblBV_BETRAGIDBER.REFPKEYColumn).Rows(Me.PKEY)
          If rowCol.Count > rowIndex Then
            resultRow = CType(rowCol(rowIndex), BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow)
          ElseIf ensureRow Then
            ' Adds blank rows until rowIndex exists. With 0 rows and rowIndex 2, rows with IDX 0,
            ' 1 and 2 are added.
            Do
              resultRow = CType(tblBV_BETRAGIDBER.NewRow(), BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow)
              resultRow.PKEY = Guid.NewGuid.ToString("N")
              resultRow.REFPKEY = Me.PKEY
              resultRow.IDX = rowCol.Count()
              ' Termination depends on this AddRow growing rowCol.
              tblBV_BETRAGIDBER.AddRow(resultRow)
            Loop While rowCol.Count <= rowIndex
          Else
            resultRow = Nothing
          End If
          Return resultRow
        End Get
      End Property
      ''' <summary>
      ''' cast Me to ModelRowContainer and access childrows using IndexColumn
      ''' first daughter table for ModelTable BV_BETRAGIDBER
      ''' </summary>
      ''' <value>
      ''' Enumerable rowset of  BV_BETRAGIDBERRows
      ''' </value>
      ''' <remarks>
      ''' The index container in the Modelview should contain all indexes
      ''' in the data-table, and enable fast retrieving according to index-schema
      ''' </remarks>
      Public ReadOnly Property BV_BETRAGIDBER_Rows As IEnumerable(Of BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow)
        Get
          Dim tblBV_BETRAGIDBER = CType(Me.GetSafeChildTableProperties("BV_BETRAGIDBER"), BV_BETRAGIDBERView.BV_BETRAGIDBERTable)
          Dim rowCol As ModelRowCollection = tblBV_BETRAGIDBER.IndexContainer.GetIndex(tblBV_BETRAGIDBER.REFPKEYColumn).Rows(Me.PKEY)
          Return rowCol.AsEnumerable(Of BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow)()
        End Get
      End Property
#Region " NO EINL-FLD IO.P5AKTE.BV_BETRAGIDBER.BETRAG"
    ' ERFPAR_C: UseFHSDataAccessors3:Des BETRAGIDBER.BETRAG
    Public Property BETRAGEl(index As Integer) As String
        Get
          ' Reads never add rows. An absent row gives Nothing.
          Dim bvBETRAGRow As BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow = Me.BV_BETRAGIDBER_Row(index)
          Return bvBETRAGRow?.BETRAG
        End Get
        Set(value As String)
          ' A write creates any missing rows up to index before storing the value.
          Me.BV_BETRAGIDBER_Row(index, True).BETRAG = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_BETRAGIDBER.BETRAGWSL"
    ' ERFPAR_C: UseFHSDataAccessors3:Des BETRAGIDBER.BETRAGWSL
    Public Property BETRAGWSLEl(index As Integer) As String
        Get
          Dim bvBETRAGWSLRow As BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow = Me.BV_BETRAGIDBER_Row(index)
          Return bvBETRAGWSLRow?.BETRAGWSL
        End Get
        Set(value As String)
          Me.BV_BETRAGIDBER_Row(index, True).BETRAGWSL = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_BETRAGIDBER.BETRAGDAT"
    ' ERFPAR_C: UseFHSDataAccessors3:Des BETRAGIDBER.BETRAGDAT
    Public Property BETRAGDATEl(index As Integer) As String
        Get
          Dim bvBETRAGDATRow As BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow = Me.BV_BETRAGIDBER_Row(index)
          Return bvBETRAGDATRow?.BETRAGDAT
        End Get
        Set(value As String)
          Me.BV_BETRAGIDBER_Row(index, True).BETRAGDAT = value
        End Set
      End Property
#End Region
#End Region

#Region "VERWEIIDBER"
      ''' <summary>
      ''' fist daughter table for ModelTable "BV_VERWEIIDBER"
      ''' </summary>
      ''' <value>
        ''' Becomes Primary table for SubClass BV_VERWEIIDBER \Child-table 
      ''' </value>
      ''' <returns>
      ''' Retrieves the table from Me contianer!
      ''' if row is not loaded, creates it
      ''' this must BE USED to access
      ''' Only RowCollection placed as PrimaryChildTable will have this access
      ''' </returns>
      Public ReadOnly Property BV_VERWEIIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow
        Get
          ' Same lookup-or-create pattern as BV_ERGGERICHTBER_Row. Keep it in step with the other
          ' copies.
          Dim resultRow As BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow
          Dim tblBV_VERWEIIDBER = CType(Me.GetSafeChildTableProperties("BV_VERWEIIDBER"), BV_VERWEIIDBERView.BV_VERWEIIDBERTable)
          Dim rowCol As ModelRowCollection = tblBV_VERWEIIDBER.IndexContainer.GetIndex(tblBV_VERWEIIDBER.REFPKEYColumn).Rows(Me.PKEY)
          If rowCol.Count > rowIndex Then
            resultRow = CType(rowCol(rowIndex), BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow)
          ElseIf ensureRow Then
            ' Adds blank rows until rowIndex exists. Each row's IDX is its position at the time it
            ' is added.
            Do
              resultRow = CType(tblBV_VERWEIIDBER.NewRow(), BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow)
              resultRow.PKEY = Guid.NewGuid.ToString("N")
              resultRow.REFPKEY = Me.PKEY
              resultRow.IDX = rowCol.Count()
              ' Termination depends on this AddRow growing rowCol.
              tblBV_VERWEIIDBER.AddRow(resultRow)
            Loop While rowCol.Count <= rowIndex
          Else
            resultRow = Nothing
          End If
          Return resultRow
        End Get
      End Property
      ''' <summary>
      ''' cast Me to ModelRowContainer and access childrows using IndexColumn
      ''' first daughter table for ModelTable BV_VERWEIIDBER
      ''' </summary>
      ''' <value>
      ''' Enumerable rowset of  BV_VERWEIIDBERRows
      ''' </value>
      ''' <remarks>
      ''' The index container in the Modelview should contain all indexes
      ''' in the data-table, and enable fast retrieving according to index-schema
      ''' </remarks>
      Public ReadOnly Property BV_VERWEIIDBER_Rows As IEnumerable(Of BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow)
        Get
          Dim tblBV_VERWEIIDBER = CType(Me.GetSafeChildTableProperties("BV_VERWEIIDBER"), BV_VERWEIIDBERView.BV_VERWEIIDBERTable)
          Dim rowCol As ModelRowCollection = tblBV_VERWEIIDBER.IndexContainer.GetIndex(tblBV_VERWEIIDBER.REFPKEYColumn).Rows(Me.PKEY)
          Return rowCol.AsEnumerable(Of BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow)()
        End Get
      End Property
#Region " NO EINL-FLD IO.P5AKTE.BV_VERWEIIDBER.VERWEI"
    ' ERFPAR_C: UseFHSDataAccessors3:Des VERWEIIDBER.VERWEI
    Public Property VERWEIEl(index As Integer) As String
        Get
          ' Reads never add rows. An absent row gives Nothing.
          Dim bvVERWEIRow As BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow = Me.BV_VERWEIIDBER_Row(index)
          Return bvVERWEIRow?.VERWEI
        End Get
        Set(value As String)
          ' A write creates any missing rows up to index before storing the value.
          Me.BV_VERWEIIDBER_Row(index, True).VERWEI = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_VERWEIIDBER.VERWEIBEM"
    ' ERFPAR_C: UseFHSDataAccessors3:Des VERWEIIDBER.VERWEIBEM
    Public Property VERWEIBEMEl(index As Integer) As String
        Get
          Dim bvVERWEIBEMRow As BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow = Me.BV_VERWEIIDBER_Row(index)
          Return bvVERWEIBEMRow?.VERWEIBEM
        End Get
        Set(value As String)
          Me.BV_VERWEIIDBER_Row(index, True).VERWEIBEM = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_VERWEIIDBER.VERWEIIPC"
    ' ERFPAR_C: UseFHSDataAccessors3:Des VERWEIIDBER.VERWEIIPC
    Public Property VERWEIIPCEl(index As Integer) As String
        Get
          Dim bvVERWEIIPCRow As BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow = Me.BV_VERWEIIDBER_Row(index)
          Return bvVERWEIIPCRow?.VERWEIIPC
        End Get
        Set(value As String)
          Me.BV_VERWEIIDBER_Row(index, True).VERWEIIPC = value
        End Set
      End Property
#End Region
#End Region

#Region "HISTIDBER"
      ''' <summary>
    ''' fist daughter table for ModelTable "BV_HISTIDBER"
    ''' </summary>
    ''' <value>
    ''' Becomes Primary table for SubClass BV_HISTIDBER \Child-table 
    ''' </value>
    ''' <returns>
    ''' Retrieves the table from Me contianer!
    ''' if row is not loaded, creates it
    ''' this must BE USED to access
    ''' Only RowCollection placed as PrimaryChildTable will have this access
    ''' </returns>
    Public ReadOnly Property BV_HISTIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow
      Get
        ' Same lookup-or-create pattern as BV_ERGGERICHTBER_Row. Keep it in step with the other
        ' copies.
        Dim resultRow As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow
        Dim tblBV_HISTIDBER = CType(Me.GetSafeChildTableProperties("BV_HISTIDBER"), BV_HISTIDBERView.BV_HISTIDBERTable)
        Dim rowCol As ModelRowCollection = tblBV_HISTIDBER.IndexContainer.GetIndex(tblBV_HISTIDBER.REFPKEYColumn).Rows(Me.PKEY)
        If rowCol.Count > rowIndex Then
          resultRow = CType(rowCol(rowIndex), BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)
        ElseIf ensureRow Then
          ' Adds blank rows until rowIndex exists. Gaps become rows with only PKEY, REFPKEY and
          ' IDX set.
          Do
            resultRow = CType(tblBV_HISTIDBER.NewRow(), BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)
            resultRow.PKEY = Guid.NewGuid.ToString("N")
            resultRow.REFPKEY = Me.PKEY
            resultRow.IDX = rowCol.Count()
            ' Termination depends on this AddRow growing rowCol.
            tblBV_HISTIDBER.AddRow(resultRow)
          Loop While rowCol.Count <= rowIndex
        Else
          resultRow = Nothing
        End If
        Return resultRow
      End Get
    End Property
    ''' <summary>
    ''' cast Me to ModelRowContainer and access childrows using IndexColumn
    ''' first daughter table for ModelTable BV_HISTIDBER
    ''' </summary>
    ''' <value>
    ''' Enumerable rowset of  BV_HISTIDBERRows
    ''' </value>
    ''' <remarks>
    ''' The index container in the Modelview should contain all indexes
    ''' in the data-table, and enable fast retrieving according to index-schema
    ''' </remarks>
    Public ReadOnly Property BV_HISTIDBER_Rows As IEnumerable(Of BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)
      Get
        Dim tblBV_HISTIDBER = CType(Me.GetSafeChildTableProperties("BV_HISTIDBER"), BV_HISTIDBERView.BV_HISTIDBERTable)
        Dim rowCol As ModelRowCollection = tblBV_HISTIDBER.IndexContainer.GetIndex(tblBV_HISTIDBER.REFPKEYColumn).Rows(Me.PKEY)
        Return rowCol.AsEnumerable(Of BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow)()
      End Get
    End Property
#Region " NO EINL-FLD IO.P5AKTE.BV_HISTIDBER.HIST"
    ' ERFPAR_C: UseFHSDataAccessors3:Des HISTIDBER.HIST
    Public Property HISTEl(index As Integer) As String
        Get
          ' Reads never add rows. An absent row gives Nothing.
          Dim bvHISTRow As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow = Me.BV_HISTIDBER_Row(index)
          Return bvHISTRow?.HIST
        End Get
        Set(value As String)
          ' A write creates any missing rows up to index before storing the value.
          Me.BV_HISTIDBER_Row(index, True).HIST = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_HISTIDBER.HISTDT"
    ' ERFPAR_C: UseFHSDataAccessors3:Des HISTIDBER.HISTDT
    Public Property HISTDTEl(index As Integer) As String
        Get
          Dim bvHISTDTRow As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow = Me.BV_HISTIDBER_Row(index)
          Return bvHISTDTRow?.HISTDT
        End Get
        Set(value As String)
          Me.BV_HISTIDBER_Row(index, True).HISTDT = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_HISTIDBER.HISTUS"
    ' ERFPAR_C: UseFHSDataAccessors3:Des HISTIDBER.HISTUS
    Public Property HISTUSEl(index As Integer) As String
        Get
          Dim bvHISTUSRow As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow = Me.BV_HISTIDBER_Row(index)
          Return bvHISTUSRow?.HISTUS
        End Get
        Set(value As String)
          Me.BV_HISTIDBER_Row(index, True).HISTUS = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_HISTIDBER.HISTINFO"
    ' ERFPAR_C: UseFHSDataAccessors3:Des HISTIDBER.HISTINFO
    Public Property HISTINFOEl(index As Integer) As String
        Get
          Dim bvHISTINFORow As BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow = Me.BV_HISTIDBER_Row(index)
          Return bvHISTINFORow?.HISTINFO
        End Get
        Set(value As String)
          Me.BV_HISTIDBER_Row(index, True).HISTINFO = value
        End Set
      End Property
#End Region
#End Region

#Region "UM-BV_RT_TAXLITYPBER"
      ''' <summary>
      ''' fist daughter table for ModelTable "BV_RT_TAXLITYPBER"
      ''' </summary>
      ''' <value>
      ''' Becomes Primary table for SubClass BV_RT_TAXLITYPBER \Child-table </value>
      ''' <returns>
      ''' Retrieves the table from Me contianer!
      ''' if row is not loaded, creates it
      ''' this must BE USED to access
      ''' Only RowCollection placed as PrimaryChildTable will have this access
      ''' </returns>
      Public ReadOnly Property BV_RT_TAXLITYPBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow
        Get
          ' Same lookup-or-create pattern as BV_ERGGERICHTBER_Row. Keep it in step with the other
          ' copies.
          Dim resultRow As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow
          Dim tblBV_RT_TAXLITYPBER = CType(Me.GetSafeChildTableProperties("BV_RT_TAXLITYPBER"),
                                           BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
          Dim rowCol As ModelRowCollection = tblBV_RT_TAXLITYPBER.IndexContainer.GetIndex(tblBV_RT_TAXLITYPBER.REFPKEYColumn).Rows(Me.PKEY)

          If rowCol.Count > rowIndex Then
            resultRow = CType(rowCol(rowIndex), BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
          ElseIf ensureRow Then
            ' Adds blank rows until rowIndex exists. Each new IDX is the count before the add.
            Do
              resultRow = CType(tblBV_RT_TAXLITYPBER.NewRow(), BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
              resultRow.PKEY = Guid.NewGuid.ToString("N")
              resultRow.REFPKEY = Me.PKEY
              resultRow.IDX = rowCol.Count()
              ' Termination depends on this AddRow growing rowCol.
              tblBV_RT_TAXLITYPBER.AddRow(resultRow)
            Loop While rowCol.Count <= rowIndex
          Else
            resultRow = Nothing
          End If
          Return resultRow
        End Get
      End Property
      ''' <summary>
      ''' cast Me to ModelRowContainer and access childrows using IndexColumn first  daughter table for ModelTable BV_RT_TAXLITYPBER
      ''' </summary>
      ''' <value>
      ''' Enumerable rowset of  BV_RT_TAXLITYPBERRows
      ''' </value>
      ''' <remarks>
      ''' The index container in the Modelview should contain all indexes 
      ''' in the data-table, and enable fast retrieving according to index-schema
      ''' </remarks>
      Public ReadOnly Property BV_RT_TAXLITYPBER_Rows As IEnumerable(Of BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
        Get
          ' Same table name and lookup as BV_RT_TAXLITYPBER_Row, so indexes used there count in
          ' this order.
          Dim tblBV_RT_TAXLITYPBER = CType(Me.GetSafeChildTableProperties("BV_RT_TAXLITYPBER"),
                                           BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
          Dim rowCol As ModelRowCollection = tblBV_RT_TAXLITYPBER.IndexContainer.GetIndex(tblBV_RT_TAXLITYPBER.REFPKEYColumn).Rows(Me.PKEY)

          Return rowCol.AsEnumerable(Of BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)()
        End Get
      End Property
#Region " NO EINL-FLD IO.P5AKTE.BV_RT_TAXLITYPBER.RT_TAXLITYP"
    ' ERFPAR_C: UseFHSDataAccessors3:Des BV_RT_TAXLITYPBER.RT_TAXLITYP
    Public Property RT_TAXLITYPEl(index As Integer) As String
        Get
          ' Reads never add rows. An absent row gives Nothing.
          Dim bvRT_TAXLITYPRow As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow = Me.BV_RT_TAXLITYPBER_Row(index)
          Return bvRT_TAXLITYPRow?.RT_TAXLITYP
        End Get
        Set(value As String)
          ' A write creates any missing rows up to index before storing the value.
          Me.BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLITYP = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_RT_TAXLITYPBER.RT_TAXLISTA"
    ' ERFPAR_C: UseFHSDataAccessors3:Des BV_RT_TAXLITYPBER.RT_TAXLISTA
    Public Property RT_TAXLISTAEl(index As Integer) As String
        Get
          Dim bvRT_TAXLISTARow As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow = Me.BV_RT_TAXLITYPBER_Row(index)
          Return bvRT_TAXLISTARow?.RT_TAXLISTA
        End Get
        Set(value As String)
          Me.BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLISTA = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_RT_TAXLITYPBER.RT_TAXLIANL"
    ' ERFPAR_C: UseFHSDataAccessors3:Des BV_RT_TAXLITYPBER.RT_TAXLIANL
    Public Property RT_TAXLIANLEl(index As Integer) As String
        Get
          Dim bvRT_TAXLIANLRow As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow = Me.BV_RT_TAXLITYPBER_Row(index)
          Return bvRT_TAXLIANLRow?.RT_TAXLIANL
        End Get
        Set(value As String)
          Me.BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLIANL = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_RT_TAXLITYPBER.RT_TAXLIFÄLL"
    ' ERFPAR_C: UseFHSDataAccessors3:Des BV_RT_TAXLITYPBER.RT_TAXLIFÄLL
    Public Property RT_TAXLIFÄLLEl(index As Integer) As String
        Get
          ' The member and column names contain a non-ASCII letter, so the source file's encoding
          ' must preserve it for these names to keep matching.
          Dim bvRT_TAXLIFÄLLRow As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow = Me.BV_RT_TAXLITYPBER_Row(index)
          Return bvRT_TAXLIFÄLLRow?.RT_TAXLIFÄLL
        End Get
        Set(value As String)
          Me.BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLIFÄLL = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_RT_TAXLITYPBER.RT_TAXLISTU"
    ' ERFPAR_C: UseFHSDataAccessors3:Des BV_RT_TAXLITYPBER.RT_TAXLISTU
    Public Property RT_TAXLISTUEl(index As Integer) As String
        Get
          Dim bvRT_TAXLISTURow As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow = Me.BV_RT_TAXLITYPBER_Row(index)
          Return bvRT_TAXLISTURow?.RT_TAXLISTU
        End Get
        Set(value As String)
          Me.BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLISTU = value
        End Set
      End Property
#End Region
#Region " NO EINL-FLD IO.P5AKTE.BV_RT_TAXLITYPBER.RT_TAXLISUD"
    ' ERFPAR_C: UseFHSDataAccessors3:Des BV_RT_TAXLITYPBER.RT_TAXLISUD
    Public Property RT_TAXLISUDEl(index As Integer) As String
        Get
          Dim bvRT_TAXLISUDRow As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow = Me.BV_RT_TAXLITYPBER_Row(index)
          Return bvRT_TAXLISUDRow?.RT_TAXLISUD
        End Get
        Set(value As String)
          Me.BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLISUD = value
        End Set
      End Property
#End Region
#End Region

    End Class

  End Class

#End Region


End Class
End Namespace
