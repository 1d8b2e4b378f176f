Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Utilities
Imports ObroFen.Common.CommonFunctions.Validation
Imports ObroFen.Common.CommonFunctions.Compare
Imports ObroFen.Common.CommonFunctions.Collection


Namespace BaseTypes.PS.USERPSWD

  ''' <summary>
  ''' class USERPSWDView 
  ''' </summary>
  ''' <remarks>
  ''' </remarks>
  Public Class USERPSWDView : Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors"
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks>
    ''' Constructor of class
    ''' </remarks>
    Public Sub New(ByVal document As USERPSWDDocument)
      ' Each call builds a new USERPSWDTable for the document. Two views made from the same
      ' document this way therefore do not share one table object.
      Me.New(New USERPSWDTable(document))
    End Sub
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks>
    ''' Constructor of class
    ''' </remarks>
    Public Sub New(ByVal mt As USERPSWDTable)
      ' The view is named after the main table. The document overload also ends here, after
      ' building its table.
      MyBase.New("USERPSWD", mt)
    End Sub
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks>
    ''' Constructor of class
    ''' </remarks>
    Public Sub New(ByVal parentRow As USERPSWDRowView, ByVal relation As ModelRelation)
      ' Builds a view tied to a parent row through the given relation. The row view is widened to
      ' ModelRowBase so that one base constructor serves both row kinds.
      MyBase.New("USERPSWD", CType(parentRow, ModelRowBase), relation)
    End Sub
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks>
    ''' Constructor of class
    ''' </remarks>
    Public Sub New(ByVal parentRow As USERPSWDTable.USERPSWDRow, ByVal relation As ModelRelation)
      ' Same as the row-view overload, but takes the inner table row directly.
      MyBase.New("USERPSWD", CType(parentRow, ModelRowBase), relation)
    End Sub
#End Region

#Region "Creating Columns"
    ''' <summary>
    ''' Create Columns
    ''' </summary>
    ''' <remarks>
    ''' Create columns of our view:
    '''   USERPSWD_BEZEICHNUNG: MapColumn
    '''   USERPSWD_NEWPW: MapColumn
    '''   USERPSWD_NOPWFP: MapColumn
    '''   USERPSWD_PASSWORDHASH: MapColumn
    '''   USERPSWD_PATTERN: MapColumn
    '''   USERPSWD_PKEY: MapColumn
    '''   USERPSWD_PREVENTCONNECTION: MapColumn
    '''   USERPSWD_PWRUNOUT: MapColumn
    '''   USERPSWD_PWRUNOUTDAYS: MapColumn
    '''   USERPSWD_PWRUNOUTSTART: MapColumn
    '''   ADRSID_VALUE: MapColumn
    '''   ADRSID_VALUEDB: MapColumn
    '''   ADRSID_VALUEFIC: MapColumn
    '''   ADRSID_VALUEINFOCONDPARAM: MapColumn
    '''   ADRSID_VALUEQMODE: MapColumn
    '''   STANDORT_VALUE: MapColumn
    '''   STANDORT_VALUEDB: MapColumn
    '''   STANDORT_VALUEFIC: MapColumn
    '''   STANDORT_VALUEINFOCONDPARAM: MapColumn
    '''   STANDORT_VALUEQMODE: MapColumn
    '''   CHANGEPASSWORD_PASSWORD1: MapColumn
    '''   CHANGEPASSWORD_REFPKEY: MapColumn
    ''' </remarks>
    Protected Overrides Sub CreateColumns()
      ' The string keys must match the names the table constructors pass to their base:
      ' "USERPSWD", "ADRSID", "STANDORT" and "CHANGEPASSWORD". Renaming a table means changing
      ' both places. DirectCast throws InvalidCastException if the table under a key has another
      ' type. If a lookup yields Nothing, the first column access below throws
      ' NullReferenceException.
      Dim oPT As USERPSWDTable = DirectCast(Me.Tables("USERPSWD"), USERPSWDTable)
      Dim oADRSIDT As ADRSIDTable = DirectCast(Me.Tables("ADRSID"), ADRSIDTable)
      Dim oSTANDORTT As STANDORTTable = DirectCast(Me.Tables("STANDORT"), STANDORTTable)
      Dim oCHANGEPASSWORDT As CHANGEPASSWORDTable = DirectCast(Me.Tables("CHANGEPASSWORD"), CHANGEPASSWORDTable)
      ' View column names carry the source table as a prefix. ADRSID and STANDORT both have VALUE,
      ' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE columns, so without the prefix these
      ' names would collide within one view.
      Me._USERPSWD_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("USERPSWD_BEZEICHNUNG", oPT.BEZEICHNUNGColumn)
      Me.Columns.Add(Me._USERPSWD_BEZEICHNUNGColumn)
      Me._USERPSWD_NEWPWColumn = New ModelColumn(Of Integer, Integer)("USERPSWD_NEWPW", oPT.NEWPWColumn)
      Me.Columns.Add(Me._USERPSWD_NEWPWColumn)
      Me._USERPSWD_NOPWFPColumn = New ModelColumn(Of Integer, Integer)("USERPSWD_NOPWFP", oPT.NOPWFPColumn)
      Me.Columns.Add(Me._USERPSWD_NOPWFPColumn)
      Me._USERPSWD_PASSWORDHASHColumn = New ModelColumn(Of String, String)("USERPSWD_PASSWORDHASH", oPT.PASSWORDHASHColumn)
      Me.Columns.Add(Me._USERPSWD_PASSWORDHASHColumn)
      Me._USERPSWD_PATTERNColumn = New ModelColumn(Of Integer, Integer)("USERPSWD_PATTERN", oPT.PATTERNColumn)
      Me.Columns.Add(Me._USERPSWD_PATTERNColumn)
      Me._USERPSWD_PKEYColumn = New ModelColumn(Of String, String)("USERPSWD_PKEY", oPT.PKEYColumn)
      Me.Columns.Add(Me._USERPSWD_PKEYColumn)
      Me._USERPSWD_PREVENTCONNECTIONColumn = New ModelColumn(Of Integer, Integer)("USERPSWD_PREVENTCONNECTION", oPT.PREVENTCONNECTIONColumn)
      Me.Columns.Add(Me._USERPSWD_PREVENTCONNECTIONColumn)
      Me._USERPSWD_PWRUNOUTColumn = New ModelColumn(Of Integer, Integer)("USERPSWD_PWRUNOUT", oPT.PWRUNOUTColumn)
      Me.Columns.Add(Me._USERPSWD_PWRUNOUTColumn)
      Me._USERPSWD_PWRUNOUTDAYSColumn = New ModelColumn(Of Integer, Integer)("USERPSWD_PWRUNOUTDAYS", oPT.PWRUNOUTDAYSColumn)
      Me.Columns.Add(Me._USERPSWD_PWRUNOUTDAYSColumn)
      ' Both type arguments are Date, repeating the type of PWRUNOUTSTART on USERPSWDTable. Every
      ' pair in this method repeats the type of the table column it wraps.
      Me._USERPSWD_PWRUNOUTSTARTColumn = New ModelColumn(Of Date, Date)("USERPSWD_PWRUNOUTSTART", oPT.PWRUNOUTSTARTColumn)
      Me.Columns.Add(Me._USERPSWD_PWRUNOUTSTARTColumn)
      ' From here on the columns come from the child tables ADRSID and STANDORT rather than from
      ' USERPSWD itself. USERPSWDRow treats each of these as one row per parent.
      Me._ADRSID_VALUEColumn = New ModelColumn(Of String, String)("ADRSID_VALUE", oADRSIDT.VALUEColumn)
      Me.Columns.Add(Me._ADRSID_VALUEColumn)
      Me._ADRSID_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSID_VALUEDB", oADRSIDT.VALUEDBColumn)
      Me.Columns.Add(Me._ADRSID_VALUEDBColumn)
      Me._ADRSID_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSID_VALUEFIC", oADRSIDT.VALUEFICColumn)
      Me.Columns.Add(Me._ADRSID_VALUEFICColumn)
      Me._ADRSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSID_VALUEINFOCONDPARAM", oADRSIDT.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._ADRSID_VALUEINFOCONDPARAMColumn)
      Me._ADRSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSID_VALUEQMODE", oADRSIDT.VALUEQMODEColumn)
      Me.Columns.Add(Me._ADRSID_VALUEQMODEColumn)
      Me._STANDORT_VALUEColumn = New ModelColumn(Of String, String)("STANDORT_VALUE", oSTANDORTT.VALUEColumn)
      Me.Columns.Add(Me._STANDORT_VALUEColumn)
      Me._STANDORT_VALUEDBColumn = New ModelColumn(Of String, String)("STANDORT_VALUEDB", oSTANDORTT.VALUEDBColumn)
      Me.Columns.Add(Me._STANDORT_VALUEDBColumn)
      Me._STANDORT_VALUEFICColumn = New ModelColumn(Of String, String)("STANDORT_VALUEFIC", oSTANDORTT.VALUEFICColumn)
      Me.Columns.Add(Me._STANDORT_VALUEFICColumn)
      Me._STANDORT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STANDORT_VALUEINFOCONDPARAM", oSTANDORTT.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._STANDORT_VALUEINFOCONDPARAMColumn)
      Me._STANDORT_VALUEQMODEColumn = New ModelColumn(Of String, String)("STANDORT_VALUEQMODE", oSTANDORTT.VALUEQMODEColumn)
      Me.Columns.Add(Me._STANDORT_VALUEQMODEColumn)
      ' PASSWORD1 is typed Char() in both the table and the view, not String.
      Me._CHANGEPASSWORD_PASSWORD1Column = New ModelColumn(Of Char(), Char())("CHANGEPASSWORD_PASSWORD1", oCHANGEPASSWORDT.PASSWORD1Column)
      Me.Columns.Add(Me._CHANGEPASSWORD_PASSWORD1Column)
      ' CHANGEPASSWORD has no PKEY column, so REFPKEY is the only key of that table the view
      ' exposes.
      Me._CHANGEPASSWORD_REFPKEYColumn = New ModelColumn(Of String, String)("CHANGEPASSWORD_REFPKEY", oCHANGEPASSWORDT.REFPKEYColumn)
      Me.Columns.Add(Me._CHANGEPASSWORD_REFPKEYColumn)
    End Sub
#End Region

#Region "Columns"
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column USERPSWD_BEZEICHNUNG maps to column(s):
    '''   "USERPSWD"."BEZEICHNUNG" from table "USERPSWD".
    ''' </remarks>
    Protected _USERPSWD_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column USERPSWD_NEWPW maps to column(s):
    '''   "USERPSWD"."NEWPW" from table "USERPSWD".
    ''' </remarks>
    Protected _USERPSWD_NEWPWColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column USERPSWD_NOPWFP maps to column(s):
    '''   "USERPSWD"."NOPWFP" from table "USERPSWD".
    ''' </remarks>
    Protected _USERPSWD_NOPWFPColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column USERPSWD_PASSWORDHASH maps to column(s):
    '''   "USERPSWD"."PASSWORDHASH" from table "USERPSWD".
    ''' </remarks>
    Protected _USERPSWD_PASSWORDHASHColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column USERPSWD_PATTERN maps to column(s):
    '''   "USERPSWD"."PATTERN" from table "USERPSWD".
    ''' </remarks>
    Protected _USERPSWD_PATTERNColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column USERPSWD_PKEY maps to column(s):
    '''   "USERPSWD"."PKEY" from table "USERPSWD".
    ''' </remarks>
    Protected _USERPSWD_PKEYColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column USERPSWD_PREVENTCONNECTION maps to column(s):
    '''   "USERPSWD"."PREVENTCONNECTION" from table "USERPSWD".
    ''' </remarks>
    Protected _USERPSWD_PREVENTCONNECTIONColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column USERPSWD_PWRUNOUT maps to column(s):
    '''   "USERPSWD"."PWRUNOUT" from table "USERPSWD".
    ''' </remarks>
    Protected _USERPSWD_PWRUNOUTColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column USERPSWD_PWRUNOUTDAYS maps to column(s):
    '''   "USERPSWD"."PWRUNOUTDAYS" from table "USERPSWD".
    ''' </remarks>
    Protected _USERPSWD_PWRUNOUTDAYSColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column USERPSWD_PWRUNOUTSTART maps to column(s):
    '''   "USERPSWD"."PWRUNOUTSTART" from table "USERPSWD".
    ''' </remarks>
    Protected _USERPSWD_PWRUNOUTSTARTColumn As ModelColumn(Of Date, Date)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column ADRSID_VALUE maps to column(s):
    '''   "ADRSID"."VALUE" from table "ADRSID".
    ''' </remarks>
    Protected _ADRSID_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column ADRSID_VALUEDB maps to column(s):
    '''   "ADRSID"."VALUEDB" from table "ADRSID".
    ''' </remarks>
    Protected _ADRSID_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column ADRSID_VALUEFIC maps to column(s):
    '''   "ADRSID"."VALUEFIC" from table "ADRSID".
    ''' </remarks>
    Protected _ADRSID_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column ADRSID_VALUEINFOCONDPARAM maps to column(s):
    '''   "ADRSID"."VALUEINFOCONDPARAM" from table "ADRSID".
    ''' </remarks>
    Protected _ADRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column ADRSID_VALUEQMODE maps to column(s):
    '''   "ADRSID"."VALUEQMODE" from table "ADRSID".
    ''' </remarks>
    Protected _ADRSID_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column STANDORT_VALUE maps to column(s):
    '''   "STANDORT"."VALUE" from table "STANDORT".
    ''' </remarks>
    Protected _STANDORT_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column STANDORT_VALUEDB maps to column(s):
    '''   "STANDORT"."VALUEDB" from table "STANDORT".
    ''' </remarks>
    Protected _STANDORT_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column STANDORT_VALUEFIC maps to column(s):
    '''   "STANDORT"."VALUEFIC" from table "STANDORT".
    ''' </remarks>
    Protected _STANDORT_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column STANDORT_VALUEINFOCONDPARAM maps to column(s):
    '''   "STANDORT"."VALUEINFOCONDPARAM" from table "STANDORT".
    ''' </remarks>
    Protected _STANDORT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column STANDORT_VALUEQMODE maps to column(s):
    '''   "STANDORT"."VALUEQMODE" from table "STANDORT".
    ''' </remarks>
    Protected _STANDORT_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column CHANGEPASSWORD_PASSWORD1 maps to column(s):
    '''   "CHANGEPASSWORD"."PASSWORD1" from table "CHANGEPASSWORD".
    ''' </remarks>
    Protected _CHANGEPASSWORD_PASSWORD1Column As ModelColumn(Of Char(), Char())
    ''' <summary>
    ''' Model Column
    ''' </summary>
    ''' <remarks>
    ''' Model column CHANGEPASSWORD_REFPKEY maps to column(s):
    '''   "CHANGEPASSWORD"."REFPKEY" from table "CHANGEPASSWORD".
    ''' </remarks>
    Protected _CHANGEPASSWORD_REFPKEYColumn As ModelColumn(Of String, String)

#End Region

#Region "Columns Accessor"
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column USERPSWD_BEZEICHNUNG.
    ''' </remarks>
    Public ReadOnly Property USERPSWD_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
      Get
        Return Me._USERPSWD_BEZEICHNUNGColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column USERPSWD_NEWPW.
    ''' </remarks>
    Public ReadOnly Property USERPSWD_NEWPWColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return Me._USERPSWD_NEWPWColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column USERPSWD_NOPWFP.
    ''' </remarks>
    Public ReadOnly Property USERPSWD_NOPWFPColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return Me._USERPSWD_NOPWFPColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column USERPSWD_PASSWORDHASH.
    ''' </remarks>
    Public ReadOnly Property USERPSWD_PASSWORDHASHColumn() As ModelColumn(Of String, String)
      Get
        Return Me._USERPSWD_PASSWORDHASHColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column USERPSWD_PATTERN.
    ''' </remarks>
    Public ReadOnly Property USERPSWD_PATTERNColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return Me._USERPSWD_PATTERNColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column USERPSWD_PKEY.
    ''' </remarks>
    Public ReadOnly Property USERPSWD_PKEYColumn() As ModelColumn(Of String, String)
      Get
        Return Me._USERPSWD_PKEYColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column USERPSWD_PREVENTCONNECTION.
    ''' </remarks>
    Public ReadOnly Property USERPSWD_PREVENTCONNECTIONColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return Me._USERPSWD_PREVENTCONNECTIONColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column USERPSWD_PWRUNOUT.
    ''' </remarks>
    Public ReadOnly Property USERPSWD_PWRUNOUTColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return Me._USERPSWD_PWRUNOUTColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column USERPSWD_PWRUNOUTDAYS.
    ''' </remarks>
    Public ReadOnly Property USERPSWD_PWRUNOUTDAYSColumn() As ModelColumn(Of Integer, Integer)
      Get
        Return Me._USERPSWD_PWRUNOUTDAYSColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column USERPSWD_PWRUNOUTSTART.
    ''' </remarks>
    Public ReadOnly Property USERPSWD_PWRUNOUTSTARTColumn() As ModelColumn(Of Date, Date)
      Get
        Return Me._USERPSWD_PWRUNOUTSTARTColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column ADRSID_VALUE.
    ''' </remarks>
    Public ReadOnly Property ADRSID_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSID_VALUEColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column ADRSID_VALUEDB.
    ''' </remarks>
    Public ReadOnly Property ADRSID_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSID_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column ADRSID_VALUEFIC.
    ''' </remarks>
    Public ReadOnly Property ADRSID_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSID_VALUEFICColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column ADRSID_VALUEINFOCONDPARAM.
    ''' </remarks>
    Public ReadOnly Property ADRSID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column ADRSID_VALUEQMODE.
    ''' </remarks>
    Public ReadOnly Property ADRSID_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSID_VALUEQMODEColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column STANDORT_VALUE.
    ''' </remarks>
    Public ReadOnly Property STANDORT_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._STANDORT_VALUEColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column STANDORT_VALUEDB.
    ''' </remarks>
    Public ReadOnly Property STANDORT_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return Me._STANDORT_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column STANDORT_VALUEFIC.
    ''' </remarks>
    Public ReadOnly Property STANDORT_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return Me._STANDORT_VALUEFICColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column STANDORT_VALUEINFOCONDPARAM.
    ''' </remarks>
    Public ReadOnly Property STANDORT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return Me._STANDORT_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column STANDORT_VALUEQMODE.
    ''' </remarks>
    Public ReadOnly Property STANDORT_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._STANDORT_VALUEQMODEColumn
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column CHANGEPASSWORD_PASSWORD1.
    ''' </remarks>
    Public ReadOnly Property CHANGEPASSWORD_PASSWORD1Column() As ModelColumn(Of Char(), Char())
      Get
        Return Me._CHANGEPASSWORD_PASSWORD1Column
      End Get
    End Property
    ''' <summary>
    ''' Column Accessor
    ''' </summary>
    ''' <remarks>
    ''' Access column CHANGEPASSWORD_REFPKEY.
    ''' </remarks>
    Public ReadOnly Property CHANGEPASSWORD_REFPKEYColumn() As ModelColumn(Of String, String)
      Get
        Return Me._CHANGEPASSWORD_REFPKEYColumn
      End Get
    End Property

#End Region

#Region "New Row"
    ''' <summary>
    ''' New Row
    ''' </summary>
    ''' <remarks>
    ''' Instantiate the row by type of Model Row View USERPSWDRowView
    ''' around the inner row innerRow.
    ''' </remarks>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' The inner row must be a USERPSWDTable.USERPSWDRow. CType throws InvalidCastException for
      ' any other row type.
      Return New USERPSWDRowView(Me, CType(innerRow, USERPSWDTable.USERPSWDRow))
    End Function

    ''' <summary>
    ''' Row Type
    ''' </summary>
    ''' <remarks>
    ''' Type of row is typeof(USERPSWDRowView).
    ''' </remarks>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' Must name the same type that NewRow above constructs.
        Return GetType(USERPSWDRowView)
      End Get
    End Property

#End Region

#Region "Row Type Definitions"

    ''' <summary>
    ''' class USERPSWDTable 
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Class USERPSWDTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Accessors"
      ''' <summary>
      ''' Accessor for PKEY
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "PKEY".
      ''' </remarks>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for PREVENTCONNECTION
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "PREVENTCONNECTION".
      ''' </remarks>
      Public ReadOnly PREVENTCONNECTIONColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' Accessor for BEZEICHNUNG
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "BEZEICHNUNG".
      ''' </remarks>
      Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for PASSWORDHASH
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "PASSWORDHASH".
      ''' </remarks>
      Public ReadOnly PASSWORDHASHColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for PATTERN
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "PATTERN".
      ''' </remarks>
      Public ReadOnly PATTERNColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' Accessor for NOPWFP
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "NOPWFP".
      ''' </remarks>
      Public ReadOnly NOPWFPColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' Accessor for PWRUNOUT
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "PWRUNOUT".
      ''' </remarks>
      Public ReadOnly PWRUNOUTColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' Accessor for PWRUNOUTDAYS
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "PWRUNOUTDAYS".
      ''' </remarks>
      Public ReadOnly PWRUNOUTDAYSColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' Accessor for PWRUNOUTSTART
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "PWRUNOUTSTART".
      ''' </remarks>
      Public ReadOnly PWRUNOUTSTARTColumn As ModelColumn(Of Date)
      ''' <summary>
      ''' Accessor for NEWPW
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "NEWPW".
      ''' </remarks>
      Public ReadOnly NEWPWColumn As ModelColumn(Of Integer)
#End Region

#Region "Constructors"
      ''' <summary>
      ''' Constructor
      ''' </summary>
      ''' <remarks>
      ''' Constructor of class
      ''' </remarks>
      Protected Sub New()
        ' This constructor builds columns only; it creates no child tables and no relations. Clone
        ' uses it.
        MyBase.New("USERPSWD")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
        ' PKEY is the only column of this table marked as primary key.
        Me.PKEYColumn.IsPKey = True
        Me.PREVENTCONNECTIONColumn = New ModelColumn(Of Integer)("PREVENTCONNECTION")
        Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
        Me.PASSWORDHASHColumn = New ModelColumn(Of String)("PASSWORDHASH")
        Me.PATTERNColumn = New ModelColumn(Of Integer)("PATTERN")
        Me.NOPWFPColumn = New ModelColumn(Of Integer)("NOPWFP")
        Me.PWRUNOUTColumn = New ModelColumn(Of Integer)("PWRUNOUT")
        Me.PWRUNOUTDAYSColumn = New ModelColumn(Of Integer)("PWRUNOUTDAYS")
        Me.PWRUNOUTSTARTColumn = New ModelColumn(Of Date)("PWRUNOUTSTART")
        Me.NEWPWColumn = New ModelColumn(Of Integer)("NEWPW")
        ' AddColumns must follow the assignments above. Called earlier, it would pass Nothing for
        ' every ReadOnly field not yet assigned.
        Me.AddColumns()
        ' InitClass runs last, once every column is in the collection.
        Me.InitClass()
      End Sub
      ''' <summary>
      ''' Constructor
      ''' </summary>
      ''' <remarks>
      ''' Constructor of class
      ''' </remarks>
      Public Sub New(ByVal document As USERPSWDDocument)
        ' This constructor serves a live document. Unlike the parameterless one, it also builds
        ' the child tables and the relations to them.
        MyBase.New("USERPSWD", document)
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.PREVENTCONNECTIONColumn = New ModelColumn(Of Integer)("PREVENTCONNECTION")
        Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
        Me.PASSWORDHASHColumn = New ModelColumn(Of String)("PASSWORDHASH")
        Me.PATTERNColumn = New ModelColumn(Of Integer)("PATTERN")
        Me.NOPWFPColumn = New ModelColumn(Of Integer)("NOPWFP")
        Me.PWRUNOUTColumn = New ModelColumn(Of Integer)("PWRUNOUT")
        Me.PWRUNOUTDAYSColumn = New ModelColumn(Of Integer)("PWRUNOUTDAYS")
        Me.PWRUNOUTSTARTColumn = New ModelColumn(Of Date)("PWRUNOUTSTART")
        Me.NEWPWColumn = New ModelColumn(Of Integer)("NEWPW")
        ' The order of these steps matters. PKEY must be in Me.Columns before the relations below
        ' look it up by name. CreateChildTables must run before them too, so that
        ' Me.Column("<child>", "REFPKEY") finds each child table.
        Me.AddColumns()
        ' Each child table is attached by passing Me to its constructor. The relation lookups that
        ' follow depend on every named table existing by then.
        Me.CreateChildTables()
        Dim _pRel As ModelRelation
        ' Every relation joins USERPSWD.PKEY to the child's REFPKEY and is named "USERPSWD_" plus
        ' the child table name. Keep that pattern when adding a child table.
        _pRel = Me.CreateRelation("USERPSWD_USERPSWDST01", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("USERPSWDST01", "REFPKEY"), _
                                  True)
        _pRel = Me.CreateRelation("USERPSWD_USERPSWDST02", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("USERPSWDST02", "REFPKEY"), _
                                  True)
        _pRel = Me.CreateRelation("USERPSWD_USERPSWDST03", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("USERPSWDST03", "REFPKEY"), _
                                  True)
        _pRel = Me.CreateRelation("USERPSWD_USERPSWDST04", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("USERPSWDST04", "REFPKEY"), _
                                  True)
        _pRel = Me.CreateRelation("USERPSWD_USERPSWDST06", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("USERPSWDST06", "REFPKEY"), _
                                  True)
        _pRel = Me.CreateRelation("USERPSWD_USERPSWDST07", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("USERPSWDST07", "REFPKEY"), _
                                  True)
        _pRel = Me.CreateRelation("USERPSWD_USERPSWDST08", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("USERPSWDST08", "REFPKEY"), _
                                  True)
        _pRel = Me.CreateRelation("USERPSWD_USERPSWDST09", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("USERPSWDST09", "REFPKEY"), _
                                  True)
        _pRel = Me.CreateRelation("USERPSWD_USERPSWDST10", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("USERPSWDST10", "REFPKEY"), _
                                  True)
        _pRel = Me.CreateRelation("USERPSWD_USERPSWDST11", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("USERPSWDST11", "REFPKEY"), _
                                  True)
        _pRel = Me.CreateRelation("USERPSWD_USERPSWDST12", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("USERPSWDST12", "REFPKEY"), _
                                  True)
        ' The profile tables follow the same PKEY to REFPKEY pattern as the numbered USERPSWDST
        ' tables above.
        _pRel = Me.CreateRelation("USERPSWD_CNSTPROFILEBER", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("CNSTPROFILEBER", "REFPKEY"), _
                                  True)
        _pRel = Me.CreateRelation("USERPSWD_EXCLCNSTPROFILEBER", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("EXCLCNSTPROFILEBER", "REFPKEY"), _
                                  True)
        _pRel = Me.CreateRelation("USERPSWD_FNCTPROFILEIDBER", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("FNCTPROFILEIDBER", "REFPKEY"), _
                                  True)
        ' The two tables behind LastModifiedBy and Author on USERPSWDRow are related the same way.
        ' The row accessors still find their rows through their own REFPKEY index.
        _pRel = Me.CreateRelation("USERPSWD_USERDATAENIDBER", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("USERDATAENIDBER", "REFPKEY"), _
                                  True)
        _pRel = Me.CreateRelation("USERPSWD_USERDATZUIDBER", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("USERDATZUIDBER", "REFPKEY"), _
                                  True)
        _pRel = Me.CreateRelation("USERPSWD_RT_SEARCHABLEBER", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("RT_SEARCHABLEBER", "REFPKEY"), _
                                  True)
        ' ADRSID, STANDORT and CHANGEPASSWORD are also the tables whose columns the view maps in
        ' CreateColumns.
        _pRel = Me.CreateRelation("USERPSWD_ADRSID", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("ADRSID", "REFPKEY"), _
                                  True)
        _pRel = Me.CreateRelation("USERPSWD_STANDORT", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("STANDORT", "REFPKEY"), _
                                  True)
        _pRel = Me.CreateRelation("USERPSWD_CHANGEPASSWORD", _
                                  Me.Columns.Column("PKEY"), _
                                  Me.Column("CHANGEPASSWORD", "REFPKEY"), _
                                  True)

        ' Runs only after all relations exist.
        Me.InitClass()
      End Sub
#End Region

#Region "Instance Creators"
      ''' <summary>
      ''' Instance Creator
      ''' </summary>
      ''' <remarks>
      ''' </remarks>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy starts from the Protected constructor, which adds neither child tables nor
        ' relations.
        Return MyBase.InitClone(New USERPSWDTable)
      End Function

      ''' <summary>
      ''' Column Creator
      ''' </summary>
      ''' <remarks>
      ''' Adds columns to local collection.
      ''' </remarks>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.PREVENTCONNECTIONColumn)
        Me.Columns.Add(Me.BEZEICHNUNGColumn)
        Me.Columns.Add(Me.PASSWORDHASHColumn)
        Me.Columns.Add(Me.PATTERNColumn)
        Me.Columns.Add(Me.NOPWFPColumn)
        Me.Columns.Add(Me.PWRUNOUTColumn)
        Me.Columns.Add(Me.PWRUNOUTDAYSColumn)
        Me.Columns.Add(Me.PWRUNOUTSTARTColumn)
        Me.Columns.Add(Me.NEWPWColumn)
      End Sub

      ''' <summary>
      ''' Create Child Tables
      ''' </summary>
      ''' <remarks>
      ''' Create child tables
      ''' </remarks>
      Protected Overridable Sub CreateChildTables()
        ' Child tables
        Dim uSERPSWDST01 As New USERPSWDST01View.USERPSWDST01Table(Me)
        ' The locals are never read. Each constructor receives Me as parent, and that is what
        ' attaches the table. An override of this method must still create every table that the
        ' constructor names in its relations.
        Dim uSERPSWDST02 As New USERPSWDST02View.USERPSWDST02Table(Me)
        Dim uSERPSWDST03 As New USERPSWDST03View.USERPSWDST03Table(Me)
        Dim uSERPSWDST04 As New USERPSWDST04View.USERPSWDST04Table(Me)
        Dim uSERPSWDST06 As New USERPSWDST06View.USERPSWDST06Table(Me)
        Dim uSERPSWDST07 As New USERPSWDST07View.USERPSWDST07Table(Me)
        Dim uSERPSWDST08 As New USERPSWDST08View.USERPSWDST08Table(Me)
        Dim uSERPSWDST09 As New USERPSWDST09View.USERPSWDST09Table(Me)
        Dim uSERPSWDST10 As New USERPSWDST10View.USERPSWDST10Table(Me)
        Dim uSERPSWDST11 As New USERPSWDST11View.USERPSWDST11Table(Me)
        Dim uSERPSWDST12 As New USERPSWDST12View.USERPSWDST12Table(Me)
        Dim cNSTPROFILEBER As New CNSTPROFILEBERView.CNSTPROFILEBERTable(Me)
        Dim eXCLCNSTPROFILEBER As New EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable(Me)
        Dim fNCTPROFILEIDBER As New FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable(Me)
        Dim uSERDATAENIDBER As New USERPSWDView.USERDATAENIDBERTable(Me)
        Dim uSERDATZUIDBER As New USERPSWDView.USERDATZUIDBERTable(Me)
        Dim rT_SEARCHABLEBER As New RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable(Me)
        ' ADRSID, STANDORT and CHANGEPASSWORD use the table classes declared in this file. Their
        ' constructors accept only a USERPSWDTable as parent.
        Dim aDRSID As New ADRSIDTable(Me)
        Dim sTANDORT As New STANDORTTable(Me)
        Dim cHANGEPASSWORD As New CHANGEPASSWORDTable(Me)

      End Sub
#End Region

      ''' <summary>
      ''' Both arguments are ignored. The result is always a root USERPSWDView over this table and
      ''' is never tied to parentRow or parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New USERPSWDView(Me)
      End Function

#Region "New Row"
      ''' <summary>
      ''' Row initialisation
      ''' </summary>
      ''' <remarks>
      ''' Initialise row by setting default PK value.
      ''' </remarks>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Every new USERPSWD row starts with the same shared initialPrimaryKeyValue. The child
        ' tables in this file differ: they take the row's own RowIdentifier. Child rows created
        ' through the accessors below copy Me.PKEY into REFPKEY at that moment. Rows made before
        ' the real key is assigned therefore carry this initial value.
        result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
        Return result
      End Function
      ''' <summary>
      ''' New Row
      ''' </summary>
      ''' <remarks>
      ''' Instantiate the row by type whithin inner table: USERPSWDTable.
      ''' </remarks>
      Public Overrides Function NewRow() As ModelRowBase
        ' Every new row goes through InitRow, so the key default is always set.
        Return Me.InitRow(New USERPSWDRow(Me))
      End Function
      ''' <summary>
      ''' Row Type
      ''' </summary>
      ''' <remarks>
      ''' Type of row is typeof(USERPSWDRow).
      ''' </remarks>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(USERPSWDRow)
        End Get
      End Property
#End Region

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' The main table reports localStore, while every child table declared in this file
          ' reports token.
          Return PatConstants.enumTableKind.localStore
        End Get
      End Property
      ''' <summary>
      ''' Typed row for USERPSWDTable. Besides the column properties, it offers accessors into each
      ''' child table, which find rows whose REFPKEY equals this row's current PKEY. The list
      ''' accessors return Nothing for a missing position unless asked to create it. The single-row
      ''' accessors for USERDATAENIDBER, USERDATZUIDBER, ADRSID and STANDORT create their row
      ''' whenever it is missing, even on read.
      ''' </summary>
      Public Class USERPSWDRow : Inherits ObroFen.Data.ModelRow
        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' Constructor of class
        ''' </remarks>
        Public Sub New(ByVal table As USERPSWDTable)
          ' The table passed here becomes the container that every property below casts back to
          ' USERPSWDTable.
          MyBase.New(table)
        End Sub
#Region "Base Properties - from Columns"
        ''' <summary>
        ''' Property PKEY
        ''' </summary>
        ''' <value>Value of PKEY in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property PKEY() As String
          Get
            ' CType throws if the container is not a USERPSWDTable. The constructor only accepts
            ' that type.
            Return Me.Get(Of String)(CType(Me._container, USERPSWDTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            ' Child accessors match on this value at each call, so they see only children whose
            ' REFPKEY equals the current PKEY.
            Me.Set(Of String)(CType(Me._container, USERPSWDTable).PKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property PREVENTCONNECTION
        ''' </summary>
        ''' <value>Value of PREVENTCONNECTION in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property PREVENTCONNECTION() As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, USERPSWDTable).PREVENTCONNECTIONColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(Of Integer)(CType(Me._container, USERPSWDTable).PREVENTCONNECTIONColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property BEZEICHNUNG
        ''' </summary>
        ''' <value>Value of BEZEICHNUNG in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property BEZEICHNUNG() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERPSWDTable).BEZEICHNUNGColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERPSWDTable).BEZEICHNUNGColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property PASSWORDHASH
        ''' </summary>
        ''' <value>Value of PASSWORDHASH in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property PASSWORDHASH() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERPSWDTable).PASSWORDHASHColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERPSWDTable).PASSWORDHASHColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property PATTERN
        ''' </summary>
        ''' <value>Value of PATTERN in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property PATTERN() As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, USERPSWDTable).PATTERNColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(Of Integer)(CType(Me._container, USERPSWDTable).PATTERNColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property NOPWFP
        ''' </summary>
        ''' <value>Value of NOPWFP in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property NOPWFP() As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, USERPSWDTable).NOPWFPColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(Of Integer)(CType(Me._container, USERPSWDTable).NOPWFPColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property PWRUNOUT
        ''' </summary>
        ''' <value>Value of PWRUNOUT in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property PWRUNOUT() As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, USERPSWDTable).PWRUNOUTColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(Of Integer)(CType(Me._container, USERPSWDTable).PWRUNOUTColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property PWRUNOUTDAYS
        ''' </summary>
        ''' <value>Value of PWRUNOUTDAYS in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property PWRUNOUTDAYS() As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, USERPSWDTable).PWRUNOUTDAYSColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(Of Integer)(CType(Me._container, USERPSWDTable).PWRUNOUTDAYSColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property PWRUNOUTSTART
        ''' </summary>
        ''' <value>Value of PWRUNOUTSTART in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property PWRUNOUTSTART() As Date
          Get
            Return Me.Get(Of Date)(CType(Me._container, USERPSWDTable).PWRUNOUTSTARTColumn)
          End Get
          Set(ByVal Value As Date)
            Me.Set(Of Date)(CType(Me._container, USERPSWDTable).PWRUNOUTSTARTColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property NEWPW
        ''' </summary>
        ''' <value>Value of NEWPW in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property NEWPW() As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, USERPSWDTable).NEWPWColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(Of Integer)(CType(Me._container, USERPSWDTable).NEWPWColumn, Value)
          End Set
        End Property
#End Region
        ''' <summary>
        ''' Default property: row(i) on a USERPSWDRow means USERPSWDST01_Row(i). rowIndex is a
        ''' position among the children whose REFPKEY equals PKEY. With ensureRow False, a missing
        ''' position gives Nothing. With ensureRow True, rows are appended until the position
        ''' exists.
        ''' </summary>
        Default Public ReadOnly Property USERPSWDST01_Row( _
               ByVal rowIndex As Integer, _
        Optional ByVal ensureRow As Boolean = False _
        ) As USERPSWDST01View.USERPSWDST01Table.USERPSWDST01Row
          Get
            ' The table is looked up by the name used in CreateChildTables. DirectCast throws if
            ' that table has another type.
            Dim cPT As USERPSWDST01View.USERPSWDST01Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST01"), _
                                 USERPSWDST01View.USERPSWDST01Table)
            ' The index on REFPKEY alone returns every USERPSWDST01 row of this parent. rowIndex
            ' is a position in that result, not a value of IDX.
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As USERPSWDST01View.USERPSWDST01Table.USERPSWDST01Row

            ' Existing rows are returned as they are; their IDX is not changed.
            If (cR.Count > rowIndex) Then
              row = DirectCast(cR(rowIndex), _
                                USERPSWDST01View.USERPSWDST01Table.USERPSWDST01Row)
            ElseIf (ensureRow) Then
              ' Fills every missing position up to rowIndex. For example, with 1 existing row and
              ' rowIndex 3, three rows are added with IDX 1, 2 and 3, and the last of them is
              ' returned. The loop ends only because cR grows each time AddRow adds a row with
              ' this REFPKEY.
              Do
                row = DirectCast(cPT.NewRow, _
                                 USERPSWDST01View.USERPSWDST01Table.USERPSWDST01Row)
                ' Each created row gets a new GUID key in "N" format: 32 hexadecimal digits, no
                ' hyphens.
                row.PKEY = System.Guid.NewGuid.ToString("N")
                ' REFPKEY is set before AddRow. The loop condition counts only rows whose REFPKEY
                ' equals this PKEY.
                row.REFPKEY = Me.PKEY
                ' IDX takes the count from before the add, so new rows number on from the existing
                ' ones: 0, 1, 2, ... when none existed.
                row.IDX = cR.Count
                cPT.AddRow(row)
              Loop While (cR.Count <= rowIndex)
            Else
              ' There is no row and no request to create one, so callers must handle Nothing.
              row = Nothing
            End If

            Return row
          End Get
        End Property
        ''' <summary>
        ''' Read-only sequence over the same REFPKEY lookup. It never creates rows and is empty when
        ''' the parent has no USERPSWDST01 children.
        ''' </summary>
        Public ReadOnly Property USERPSWDST01_Rows() As IEnumerable(Of USERPSWDST01View.USERPSWDST01Table.USERPSWDST01Row)
          Get
            Dim cPT As USERPSWDST01View.USERPSWDST01Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST01"), _
                                 USERPSWDST01View.USERPSWDST01Table)
            Return cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY}).AsEnumerable(Of USERPSWDST01View.USERPSWDST01Table.USERPSWDST01Row)
          End Get
        End Property
        ''' <summary>
        ''' Same contract as USERPSWDST01_Row, for USERPSWDST02. The position counts among this
        ''' parent's rows; a missing position gives Nothing unless ensureRow is True.
        ''' </summary>
        Public ReadOnly Property USERPSWDST02_Row( _
               ByVal rowIndex As Integer, _
        Optional ByVal ensureRow As Boolean = False _
        ) As USERPSWDST02View.USERPSWDST02Table.USERPSWDST02Row
          Get
            ' Table name and cast type must both be USERPSWDST02; DirectCast throws on a mismatch.
            Dim cPT As USERPSWDST02View.USERPSWDST02Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST02"), _
                                 USERPSWDST02View.USERPSWDST02Table)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As USERPSWDST02View.USERPSWDST02Table.USERPSWDST02Row

            ' An existing row at the position is returned without any write.
            If (cR.Count > rowIndex) Then
              row = DirectCast(cR(rowIndex), _
                                USERPSWDST02View.USERPSWDST02Table.USERPSWDST02Row)
            ElseIf (ensureRow) Then
              ' Appends rows until position rowIndex exists. For rowIndex 0 on an empty list,
              ' exactly one row is added.
              Do
                row = DirectCast(cPT.NewRow, _
                                 USERPSWDST02View.USERPSWDST02Table.USERPSWDST02Row)
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = Me.PKEY
                ' Numbering continues from the current count of this parent's rows.
                row.IDX = cR.Count
                cPT.AddRow(row)
              Loop While (cR.Count <= rowIndex)
            Else
              ' Nothing is returned only when ensureRow is False.
              row = Nothing
            End If

            Return row
          End Get
        End Property
        ''' <summary>
        ''' Lists this parent's USERPSWDST02 rows without creating any.
        ''' </summary>
        Public ReadOnly Property USERPSWDST02_Rows() As IEnumerable(Of USERPSWDST02View.USERPSWDST02Table.USERPSWDST02Row)
          Get
            Dim cPT As USERPSWDST02View.USERPSWDST02Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST02"), _
                                 USERPSWDST02View.USERPSWDST02Table)
            Return cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY}).AsEnumerable(Of USERPSWDST02View.USERPSWDST02Table.USERPSWDST02Row)
          End Get
        End Property
        ''' <summary>
        ''' Positional accessor for USERPSWDST03. It creates rows only when ensureRow is True.
        ''' </summary>
        Public ReadOnly Property USERPSWDST03_Row( _
               ByVal rowIndex As Integer, _
        Optional ByVal ensureRow As Boolean = False _
        ) As USERPSWDST03View.USERPSWDST03Table.USERPSWDST03Row
          Get
            Dim cPT As USERPSWDST03View.USERPSWDST03Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST03"), _
                                 USERPSWDST03View.USERPSWDST03Table)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As USERPSWDST03View.USERPSWDST03Table.USERPSWDST03Row

            ' A position below the current count returns the stored row.
            If (cR.Count > rowIndex) Then
              row = DirectCast(cR(rowIndex), _
                                USERPSWDST03View.USERPSWDST03Table.USERPSWDST03Row)
            ElseIf (ensureRow) Then
              ' Each pass adds one row with a new GUID key and this row's PKEY as REFPKEY, until
              ' the count exceeds rowIndex.
              Do
                row = DirectCast(cPT.NewRow, _
                                 USERPSWDST03View.USERPSWDST03Table.USERPSWDST03Row)
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = Me.PKEY
                ' IDX of a created row equals its position among this parent's rows at creation
                ' time.
                row.IDX = cR.Count
                cPT.AddRow(row)
              Loop While (cR.Count <= rowIndex)
            Else
              row = Nothing
            End If

            Return row
          End Get
        End Property
        ''' <summary>
        ''' Empty when no USERPSWDST03 row has REFPKEY equal to PKEY. Never adds rows.
        ''' </summary>
        Public ReadOnly Property USERPSWDST03_Rows() As IEnumerable(Of USERPSWDST03View.USERPSWDST03Table.USERPSWDST03Row)
          Get
            Dim cPT As USERPSWDST03View.USERPSWDST03Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST03"), _
                                 USERPSWDST03View.USERPSWDST03Table)
            Return cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY}).AsEnumerable(Of USERPSWDST03View.USERPSWDST03Table.USERPSWDST03Row)
          End Get
        End Property
        ''' <summary>
        ''' Positional accessor for USERPSWDST04, same rules as USERPSWDST01_Row.
        ''' </summary>
        Public ReadOnly Property USERPSWDST04_Row( _
               ByVal rowIndex As Integer, _
        Optional ByVal ensureRow As Boolean = False _
        ) As USERPSWDST04View.USERPSWDST04Table.USERPSWDST04Row
          Get
            Dim cPT As USERPSWDST04View.USERPSWDST04Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST04"), _
                                 USERPSWDST04View.USERPSWDST04Table)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As USERPSWDST04View.USERPSWDST04Table.USERPSWDST04Row

            ' rowIndex is compared with the match count, not with any IDX value.
            If (cR.Count > rowIndex) Then
              row = DirectCast(cR(rowIndex), _
                                USERPSWDST04View.USERPSWDST04Table.USERPSWDST04Row)
            ElseIf (ensureRow) Then
              ' Missing earlier positions are filled too. For example, 0 existing rows and
              ' rowIndex 2 add rows with IDX 0, 1 and 2.
              Do
                row = DirectCast(cPT.NewRow, _
                                 USERPSWDST04View.USERPSWDST04Table.USERPSWDST04Row)
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = Me.PKEY
                ' Taken before AddRow, so the first added row gets the old count.
                row.IDX = cR.Count
                cPT.AddRow(row)
              Loop While (cR.Count <= rowIndex)
            Else
              row = Nothing
            End If

            Return row
          End Get
        End Property
        ''' <summary>
        ''' Read-only listing of this parent's USERPSWDST04 rows.
        ''' </summary>
        Public ReadOnly Property USERPSWDST04_Rows() As IEnumerable(Of USERPSWDST04View.USERPSWDST04Table.USERPSWDST04Row)
          Get
            Dim cPT As USERPSWDST04View.USERPSWDST04Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST04"), _
                                 USERPSWDST04View.USERPSWDST04Table)
            Return cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY}).AsEnumerable(Of USERPSWDST04View.USERPSWDST04Table.USERPSWDST04Row)
          End Get
        End Property
        ''' <summary>
        ''' Positional accessor for USERPSWDST06, same rules as USERPSWDST01_Row.
        ''' </summary>
        Public ReadOnly Property USERPSWDST06_Row( _
               ByVal rowIndex As Integer, _
        Optional ByVal ensureRow As Boolean = False _
        ) As USERPSWDST06View.USERPSWDST06Table.USERPSWDST06Row
          Get
            Dim cPT As USERPSWDST06View.USERPSWDST06Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST06"), _
                                 USERPSWDST06View.USERPSWDST06Table)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As USERPSWDST06View.USERPSWDST06Table.USERPSWDST06Row

            ' Returns the stored row when the position already exists.
            If (cR.Count > rowIndex) Then
              row = DirectCast(cR(rowIndex), _
                                USERPSWDST06View.USERPSWDST06Table.USERPSWDST06Row)
            ElseIf (ensureRow) Then
              ' Adds rows one by one until position rowIndex exists. Each row is linked through
              ' REFPKEY before AddRow, so the count can grow.
              Do
                row = DirectCast(cPT.NewRow, _
                                 USERPSWDST06View.USERPSWDST06Table.USERPSWDST06Row)
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = Me.PKEY
                ' IDX continues from the count of this parent's existing rows.
                row.IDX = cR.Count
                cPT.AddRow(row)
              Loop While (cR.Count <= rowIndex)
            Else
              row = Nothing
            End If

            Return row
          End Get
        End Property
        ''' <summary>
        ''' Listing only; never creates USERPSWDST06 rows.
        ''' </summary>
        Public ReadOnly Property USERPSWDST06_Rows() As IEnumerable(Of USERPSWDST06View.USERPSWDST06Table.USERPSWDST06Row)
          Get
            Dim cPT As USERPSWDST06View.USERPSWDST06Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST06"), _
                                 USERPSWDST06View.USERPSWDST06Table)
            Return cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY}).AsEnumerable(Of USERPSWDST06View.USERPSWDST06Table.USERPSWDST06Row)
          End Get
        End Property
        ''' <summary>
        ''' Positional accessor for USERPSWDST07, same rules as USERPSWDST01_Row.
        ''' </summary>
        Public ReadOnly Property USERPSWDST07_Row( _
               ByVal rowIndex As Integer, _
        Optional ByVal ensureRow As Boolean = False _
        ) As USERPSWDST07View.USERPSWDST07Table.USERPSWDST07Row
          Get
            Dim cPT As USERPSWDST07View.USERPSWDST07Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST07"), _
                                 USERPSWDST07View.USERPSWDST07Table)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As USERPSWDST07View.USERPSWDST07Table.USERPSWDST07Row

            ' Existing position: returned unchanged.
            If (cR.Count > rowIndex) Then
              row = DirectCast(cR(rowIndex), _
                                USERPSWDST07View.USERPSWDST07Table.USERPSWDST07Row)
            ElseIf (ensureRow) Then
              ' Appends until the position exists, filling any gap below it with new rows.
              Do
                row = DirectCast(cPT.NewRow, _
                                 USERPSWDST07View.USERPSWDST07Table.USERPSWDST07Row)
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = Me.PKEY
                ' New rows number on from the current count.
                row.IDX = cR.Count
                cPT.AddRow(row)
              Loop While (cR.Count <= rowIndex)
            Else
              row = Nothing
            End If

            Return row
          End Get
        End Property
        ''' <summary>
        ''' This parent's USERPSWDST07 rows, without creating any.
        ''' </summary>
        Public ReadOnly Property USERPSWDST07_Rows() As IEnumerable(Of USERPSWDST07View.USERPSWDST07Table.USERPSWDST07Row)
          Get
            Dim cPT As USERPSWDST07View.USERPSWDST07Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST07"), _
                                 USERPSWDST07View.USERPSWDST07Table)
            Return cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY}).AsEnumerable(Of USERPSWDST07View.USERPSWDST07Table.USERPSWDST07Row)
          End Get
        End Property
        ''' <summary>
        ''' Positional accessor for USERPSWDST08, same rules as USERPSWDST01_Row.
        ''' </summary>
        Public ReadOnly Property USERPSWDST08_Row( _
               ByVal rowIndex As Integer, _
        Optional ByVal ensureRow As Boolean = False _
        ) As USERPSWDST08View.USERPSWDST08Table.USERPSWDST08Row
          Get
            Dim cPT As USERPSWDST08View.USERPSWDST08Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST08"), _
                                 USERPSWDST08View.USERPSWDST08Table)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As USERPSWDST08View.USERPSWDST08Table.USERPSWDST08Row

            ' Existing position: returned unchanged.
            If (cR.Count > rowIndex) Then
              row = DirectCast(cR(rowIndex), _
                                USERPSWDST08View.USERPSWDST08Table.USERPSWDST08Row)
            ElseIf (ensureRow) Then
              ' Appends until the position exists. A request past the end adds one row per missing
              ' position.
              Do
                row = DirectCast(cPT.NewRow, _
                                 USERPSWDST08View.USERPSWDST08Table.USERPSWDST08Row)
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = Me.PKEY
                ' IDX equals the row's position among this parent's rows when it is added.
                row.IDX = cR.Count
                cPT.AddRow(row)
              Loop While (cR.Count <= rowIndex)
            Else
              row = Nothing
            End If

            Return row
          End Get
        End Property
        ''' <summary>
        ''' Listing only; empty when there are no matches.
        ''' </summary>
        Public ReadOnly Property USERPSWDST08_Rows() As IEnumerable(Of USERPSWDST08View.USERPSWDST08Table.USERPSWDST08Row)
          Get
            Dim cPT As USERPSWDST08View.USERPSWDST08Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST08"), _
                                 USERPSWDST08View.USERPSWDST08Table)
            Return cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY}).AsEnumerable(Of USERPSWDST08View.USERPSWDST08Table.USERPSWDST08Row)
          End Get
        End Property
        ''' <summary>
        ''' Positional accessor for USERPSWDST09, same rules as USERPSWDST01_Row.
        ''' </summary>
        Public ReadOnly Property USERPSWDST09_Row( _
               ByVal rowIndex As Integer, _
        Optional ByVal ensureRow As Boolean = False _
        ) As USERPSWDST09View.USERPSWDST09Table.USERPSWDST09Row
          Get
            Dim cPT As USERPSWDST09View.USERPSWDST09Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST09"), _
                                 USERPSWDST09View.USERPSWDST09Table)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As USERPSWDST09View.USERPSWDST09Table.USERPSWDST09Row

            ' Existing position: returned unchanged.
            If (cR.Count > rowIndex) Then
              row = DirectCast(cR(rowIndex), _
                                USERPSWDST09View.USERPSWDST09Table.USERPSWDST09Row)
            ElseIf (ensureRow) Then
              ' Appends until the position exists.
              Do
                row = DirectCast(cPT.NewRow, _
                                 USERPSWDST09View.USERPSWDST09Table.USERPSWDST09Row)
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = Me.PKEY
                ' IDX continues from the current count.
                row.IDX = cR.Count
                cPT.AddRow(row)
              Loop While (cR.Count <= rowIndex)
            Else
              row = Nothing
            End If

            Return row
          End Get
        End Property
        ''' <summary>
        ''' This parent's USERPSWDST09 rows, never creating any.
        ''' </summary>
        Public ReadOnly Property USERPSWDST09_Rows() As IEnumerable(Of USERPSWDST09View.USERPSWDST09Table.USERPSWDST09Row)
          Get
            Dim cPT As USERPSWDST09View.USERPSWDST09Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST09"), _
                                 USERPSWDST09View.USERPSWDST09Table)
            Return cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY}).AsEnumerable(Of USERPSWDST09View.USERPSWDST09Table.USERPSWDST09Row)
          End Get
        End Property
        ''' <summary>
        ''' Positional accessor for USERPSWDST10, same rules as USERPSWDST01_Row.
        ''' </summary>
        Public ReadOnly Property USERPSWDST10_Row( _
               ByVal rowIndex As Integer, _
        Optional ByVal ensureRow As Boolean = False _
        ) As USERPSWDST10View.USERPSWDST10Table.USERPSWDST10Row
          Get
            Dim cPT As USERPSWDST10View.USERPSWDST10Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST10"), _
                                 USERPSWDST10View.USERPSWDST10Table)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As USERPSWDST10View.USERPSWDST10Table.USERPSWDST10Row

            ' Existing position: returned unchanged.
            If (cR.Count > rowIndex) Then
              row = DirectCast(cR(rowIndex), _
                                USERPSWDST10View.USERPSWDST10Table.USERPSWDST10Row)
            ElseIf (ensureRow) Then
              ' Appends until the position exists, filling earlier gaps.
              Do
                row = DirectCast(cPT.NewRow, _
                                 USERPSWDST10View.USERPSWDST10Table.USERPSWDST10Row)
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = Me.PKEY
                ' IDX continues from the current count.
                row.IDX = cR.Count
                cPT.AddRow(row)
              Loop While (cR.Count <= rowIndex)
            Else
              row = Nothing
            End If

            Return row
          End Get
        End Property
        ''' <summary>
        ''' Listing only.
        ''' </summary>
        Public ReadOnly Property USERPSWDST10_Rows() As IEnumerable(Of USERPSWDST10View.USERPSWDST10Table.USERPSWDST10Row)
          Get
            Dim cPT As USERPSWDST10View.USERPSWDST10Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST10"), _
                                 USERPSWDST10View.USERPSWDST10Table)
            Return cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY}).AsEnumerable(Of USERPSWDST10View.USERPSWDST10Table.USERPSWDST10Row)
          End Get
        End Property
        ''' <summary>
        ''' Positional accessor for USERPSWDST11, same rules as USERPSWDST01_Row.
        ''' </summary>
        Public ReadOnly Property USERPSWDST11_Row( _
               ByVal rowIndex As Integer, _
        Optional ByVal ensureRow As Boolean = False _
        ) As USERPSWDST11View.USERPSWDST11Table.USERPSWDST11Row
          Get
            Dim cPT As USERPSWDST11View.USERPSWDST11Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST11"), _
                                 USERPSWDST11View.USERPSWDST11Table)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As USERPSWDST11View.USERPSWDST11Table.USERPSWDST11Row

            ' Existing position: returned unchanged.
            If (cR.Count > rowIndex) Then
              row = DirectCast(cR(rowIndex), _
                                USERPSWDST11View.USERPSWDST11Table.USERPSWDST11Row)
            ElseIf (ensureRow) Then
              ' Appends until the position exists.
              Do
                row = DirectCast(cPT.NewRow, _
                                 USERPSWDST11View.USERPSWDST11Table.USERPSWDST11Row)
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = Me.PKEY
                ' IDX continues from the current count.
                row.IDX = cR.Count
                cPT.AddRow(row)
              Loop While (cR.Count <= rowIndex)
            Else
              row = Nothing
            End If

            Return row
          End Get
        End Property
        ''' <summary>
        ''' Listing only.
        ''' </summary>
        Public ReadOnly Property USERPSWDST11_Rows() As IEnumerable(Of USERPSWDST11View.USERPSWDST11Table.USERPSWDST11Row)
          Get
            Dim cPT As USERPSWDST11View.USERPSWDST11Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST11"), _
                                 USERPSWDST11View.USERPSWDST11Table)
            Return cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY}).AsEnumerable(Of USERPSWDST11View.USERPSWDST11Table.USERPSWDST11Row)
          End Get
        End Property
        ''' <summary>
        ''' Positional accessor for USERPSWDST12, same rules as USERPSWDST01_Row.
        ''' </summary>
        Public ReadOnly Property USERPSWDST12_Row( _
               ByVal rowIndex As Integer, _
        Optional ByVal ensureRow As Boolean = False _
        ) As USERPSWDST12View.USERPSWDST12Table.USERPSWDST12Row
          Get
            Dim cPT As USERPSWDST12View.USERPSWDST12Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST12"), _
                                 USERPSWDST12View.USERPSWDST12Table)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As USERPSWDST12View.USERPSWDST12Table.USERPSWDST12Row

            ' Existing position: returned unchanged.
            If (cR.Count > rowIndex) Then
              row = DirectCast(cR(rowIndex), _
                                USERPSWDST12View.USERPSWDST12Table.USERPSWDST12Row)
            ElseIf (ensureRow) Then
              ' Appends until the position exists.
              Do
                row = DirectCast(cPT.NewRow, _
                                 USERPSWDST12View.USERPSWDST12Table.USERPSWDST12Row)
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = Me.PKEY
                ' IDX continues from the current count.
                row.IDX = cR.Count
                cPT.AddRow(row)
              Loop While (cR.Count <= rowIndex)
            Else
              row = Nothing
            End If

            Return row
          End Get
        End Property
        ''' <summary>
        ''' Listing only.
        ''' </summary>
        Public ReadOnly Property USERPSWDST12_Rows() As IEnumerable(Of USERPSWDST12View.USERPSWDST12Table.USERPSWDST12Row)
          Get
            Dim cPT As USERPSWDST12View.USERPSWDST12Table = _
                      DirectCast(Me.GetSafeChildTableProperties("USERPSWDST12"), _
                                 USERPSWDST12View.USERPSWDST12Table)
            Return cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY}).AsEnumerable(Of USERPSWDST12View.USERPSWDST12Table.USERPSWDST12Row)
          End Get
        End Property
        ''' <summary>
        ''' Positional accessor for CNSTPROFILEBER, used by CNSTPROFILEEl below. Same rules as
        ''' USERPSWDST01_Row.
        ''' </summary>
        Public ReadOnly Property CNSTPROFILEBER_Row( _
               ByVal rowIndex As Integer, _
        Optional ByVal ensureRow As Boolean = False _
        ) As CNSTPROFILEBERView.CNSTPROFILEBERTable.CNSTPROFILEBERRow
          Get
            Dim cPT As CNSTPROFILEBERView.CNSTPROFILEBERTable = _
                      DirectCast(Me.GetSafeChildTableProperties("CNSTPROFILEBER"), _
                                 CNSTPROFILEBERView.CNSTPROFILEBERTable)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As CNSTPROFILEBERView.CNSTPROFILEBERTable.CNSTPROFILEBERRow

            ' Existing position: returned unchanged.
            If (cR.Count > rowIndex) Then
              row = DirectCast(cR(rowIndex), _
                                CNSTPROFILEBERView.CNSTPROFILEBERTable.CNSTPROFILEBERRow)
            ElseIf (ensureRow) Then
              ' Appends until the position exists. Rows added to fill a gap have no VALUEDB set.
              Do
                row = DirectCast(cPT.NewRow, _
                                 CNSTPROFILEBERView.CNSTPROFILEBERTable.CNSTPROFILEBERRow)
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = Me.PKEY
                ' IDX continues from the current count.
                row.IDX = cR.Count
                cPT.AddRow(row)
              Loop While (cR.Count <= rowIndex)
            Else
              row = Nothing
            End If

            Return row
          End Get
        End Property
        ''' <summary>
        ''' Listing only; never creates CNSTPROFILEBER rows.
        ''' </summary>
        Public ReadOnly Property CNSTPROFILEBER_Rows() As IEnumerable(Of CNSTPROFILEBERView.CNSTPROFILEBERTable.CNSTPROFILEBERRow)
          Get
            Dim cPT As CNSTPROFILEBERView.CNSTPROFILEBERTable = _
                      DirectCast(Me.GetSafeChildTableProperties("CNSTPROFILEBER"), _
                                 CNSTPROFILEBERView.CNSTPROFILEBERTable)
            Return cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY}).AsEnumerable(Of CNSTPROFILEBERView.CNSTPROFILEBERTable.CNSTPROFILEBERRow)
          End Get
        End Property
        ''' <summary>
        ''' The getter returns the VALUEDB of the row at that position, or Nothing when there is
        ''' none; it never creates rows. The setter first creates rows up to index. For example,
        ''' setting position 4 on an empty list also adds rows at positions 0 to 3, whose VALUEDB
        ''' stays unset.
        ''' </summary>
        Public Property CNSTPROFILEEl(ByVal index As Integer) As String
          Get
            Dim row As CNSTPROFILEBERView.CNSTPROFILEBERTable.CNSTPROFILEBERRow = Me.CNSTPROFILEBER_Row(index)
            If (row Is Nothing) Then Return Nothing
            Return row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' ensureRow True guarantees a row, so no Nothing check is needed here.
            Dim row As CNSTPROFILEBERView.CNSTPROFILEBERTable.CNSTPROFILEBERRow = Me.CNSTPROFILEBER_Row(index, True)
            row.VALUEDB = value
          End Set
        End Property
        ''' <summary>
        ''' Positional accessor for EXCLCNSTPROFILEBER, used by EXCLCNSTPROFILEEl. Same rules as
        ''' USERPSWDST01_Row.
        ''' </summary>
        Public ReadOnly Property EXCLCNSTPROFILEBER_Row( _
               ByVal rowIndex As Integer, _
        Optional ByVal ensureRow As Boolean = False _
        ) As EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow
          Get
            Dim cPT As EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable = _
                      DirectCast(Me.GetSafeChildTableProperties("EXCLCNSTPROFILEBER"), _
                                 EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow

            ' Existing position: returned unchanged.
            If (cR.Count > rowIndex) Then
              row = DirectCast(cR(rowIndex), _
                                EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow)
            ElseIf (ensureRow) Then
              ' Appends until the position exists.
              Do
                row = DirectCast(cPT.NewRow, _
                                 EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow)
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = Me.PKEY
                ' IDX continues from the current count.
                row.IDX = cR.Count
                cPT.AddRow(row)
              Loop While (cR.Count <= rowIndex)
            Else
              ' Nothing when the position is missing and ensureRow is False.
              row = Nothing
            End If

            Return row
          End Get
        End Property
        ''' <summary>
        ''' Listing only.
        ''' </summary>
        Public ReadOnly Property EXCLCNSTPROFILEBER_Rows() As IEnumerable(Of EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow)
          Get
            Dim cPT As EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable = _
                      DirectCast(Me.GetSafeChildTableProperties("EXCLCNSTPROFILEBER"), _
                                 EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable)
            Return cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY}).AsEnumerable(Of EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow)
          End Get
        End Property
        ''' <summary>
        ''' Same contract as CNSTPROFILEEl, on EXCLCNSTPROFILEBER. Reading never creates rows;
        ''' setting fills positions up to index.
        ''' </summary>
        Public Property EXCLCNSTPROFILEEl(ByVal index As Integer) As String
          Get
            Dim row As EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow = Me.EXCLCNSTPROFILEBER_Row(index)
            If (row Is Nothing) Then Return Nothing
            Return row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' The row is created if missing, so it is never Nothing here.
            Dim row As EXCLCNSTPROFILEBERView.EXCLCNSTPROFILEBERTable.EXCLCNSTPROFILEBERRow = Me.EXCLCNSTPROFILEBER_Row(index, True)
            row.VALUEDB = value
          End Set
        End Property
        ''' <summary>
        ''' Positional overload, chosen for an Integer argument. The position counts among all of
        ''' this parent's FNCTPROFILEIDBER rows, whatever their IDDB.
        ''' </summary>
        Public ReadOnly Property FNCTPROFILEIDBER_Row( _
               ByVal rowIndex As Integer, _
        Optional ByVal ensureRow As Boolean = False _
        ) As FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow
          Get
            Dim cPT As FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable = _
                      DirectCast(Me.GetSafeChildTableProperties("FNCTPROFILEIDBER"), _
                                 FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow

            ' Existing position: returned unchanged.
            If (cR.Count > rowIndex) Then
              row = DirectCast(cR(rowIndex), _
                                FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow)
            ElseIf (ensureRow) Then
              ' Appends until the position exists. Rows added here get no IDDB.
              Do
                row = DirectCast(cPT.NewRow, _
                                 FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow)
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = Me.PKEY
                ' IDX counts all of this parent's rows here, unlike the id overload below.
                row.IDX = cR.Count
                cPT.AddRow(row)
              Loop While (cR.Count <= rowIndex)
            Else
              ' Nothing when missing and ensureRow is False.
              row = Nothing
            End If

            Return row
          End Get
        End Property
        ''' <summary>
        ''' Overload chosen for a String argument. It finds this parent's rows whose IDDB equals id,
        ''' and skipRows picks among them by position, with 0 meaning the first match.
        ''' </summary>
        Public ReadOnly Property FNCTPROFILEIDBER_Row( _
               ByVal id As String, _
        Optional ByVal ensureRow As Boolean = False, _
        Optional ByVal skipRows As Integer = 0 _
        ) As FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow
          Get
            Dim cPT As FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable = _
                      DirectCast(Me.GetSafeChildTableProperties("FNCTPROFILEIDBER"), _
                                 FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable)
            ' Two-column index: REFPKEY and IDDB must both match. The value array follows the same
            ' order as the column array.
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn, _
                                                    cPT.IDDBColumn} _
                                               ).Rows(New Object() {Me.PKEY, id})
            Dim row As FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow

            ' skipRows plays the part that rowIndex plays in the positional overload.
            If (cR.Count > skipRows) Then
              row = DirectCast(cR(skipRows), _
                                FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow)
            ElseIf (ensureRow) Then
              ' For example, with id "A", skipRows 1 and no matches, two rows with IDDB "A" are
              ' added with IDX 0 and 1, and the second is returned.
              Do
                row = DirectCast(cPT.NewRow, _
                                 FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow)
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = Me.PKEY
                ' IDX counts only rows matching both this PKEY and id, so each id starts its own
                ' numbering at 0.
                row.IDX = cR.Count
                ' IDDB is set before AddRow. The loop condition counts only rows matching both
                ' PKEY and id.
                row.IDDB = id
                cPT.AddRow(row)
              Loop While (cR.Count <= skipRows)
            Else
              row = Nothing
            End If

            Return row
          End Get
        End Property
        ''' <summary>
        ''' All of this parent's FNCTPROFILEIDBER rows, whatever their IDDB.
        ''' </summary>
        Public ReadOnly Property FNCTPROFILEIDBER_Rows() As IEnumerable(Of FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow)
          Get
            Dim cPT As FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable = _
                      DirectCast(Me.GetSafeChildTableProperties("FNCTPROFILEIDBER"), _
                                 FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable)
            Return cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY}).AsEnumerable(Of FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow)
          End Get
        End Property
        ''' <summary>
        ''' Only the rows whose IDDB equals id. Never creates rows.
        ''' </summary>
        Public ReadOnly Property FNCTPROFILEIDBER_Rows(ByVal id As String) As IEnumerable(Of FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow)
          Get
            Dim cPT As FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable = _
                      DirectCast(Me.GetSafeChildTableProperties("FNCTPROFILEIDBER"), _
                                 FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable)
            Return cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn, _
                                                    cPT.IDDBColumn} _
                                               ).Rows(New Object() {Me.PKEY, id}).AsEnumerable(Of FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow)
          End Get
        End Property
        ''' <summary>
        ''' Addresses rows by position and reads or writes IDDB. Setting it changes which id lookups
        ''' the row matches afterwards.
        ''' </summary>
        Public Property FNCTPROFILEId(ByVal index As Integer) As String
          Get
            Dim row As FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow = Me.FNCTPROFILEIDBER_Row(index)
            If row Is Nothing Then Return Nothing
            Return row.IDDB
          End Get
          Set(ByVal value As String)
            Dim row As FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow = Me.FNCTPROFILEIDBER_Row(index, True)
            row.IDDB = value
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB of the skipRows-th row with that id. Reading returns Nothing when there is no
        ''' such row. Setting creates the row and any missing earlier matches, each with IDDB set to
        ''' id.
        ''' </summary>
        Public Property FNCTPROFILEEl( _
               ByVal id As String, _
        Optional ByVal skipRows As Integer = 0 _
        ) As String
          Get
            Dim row As FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow = Me.FNCTPROFILEIDBER_Row(id, False, skipRows)
            If (row Is Nothing) Then Return Nothing
            Return row.VALUEDB
          End Get
          Set(ByVal value As String)
            Dim row As FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow = Me.FNCTPROFILEIDBER_Row(id, True, skipRows)
            row.VALUEDB = value
          End Set
        End Property
        ''' <summary>
        ''' Positional overload, chosen for an Integer argument. It behaves like CNSTPROFILEEl, but
        ''' on FNCTPROFILEIDBER.
        ''' </summary>
        Public Property FNCTPROFILEEl(ByVal index As Integer) As String
          Get
            Dim row As FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow = Me.FNCTPROFILEIDBER_Row(index)
            If (row Is Nothing) Then
              Return Nothing
            Else
              Return row.VALUEDB
            End If
          End Get
          Set(ByVal value As String)
            Dim row As FNCTPROFILEIDBERView.FNCTPROFILEIDBERTable.FNCTPROFILEIDBERRow = Me.FNCTPROFILEIDBER_Row(index, True)
            row.VALUEDB = value
          End Set
        End Property
        ''' <summary>
        ''' One row per parent. Even the getter adds a row when none exists. Reading LastModifiedBy
        ''' or LastModifiedBy_DESC on a row without one therefore creates a child row with a new
        ''' GUID key.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim cPT As USERDATAENIDBERTable = _
                      DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), _
                                 USERDATAENIDBERTable)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow

            ' VB converts the Integer count to Boolean, so any nonzero count is True. Only the
            ' first match is used; further rows with the same REFPKEY are ignored.
            If (cR.Count) Then
              row = DirectCast(cR(0), _
                                USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              row = DirectCast(cPT.NewRow(), _
                                USERDATAENIDBERTable.USERDATAENIDBERRow)

              ' IDX is not set here, unlike in the list accessors.
              row.PKEY = System.Guid.NewGuid().ToString("N")

              ' The row is linked to this parent before AddRow, so later lookups find it instead
              ' of adding another.
              row.REFPKEY = Me.PKEY
              cPT.AddRow(row)
            End If

            Return row
          End Get
        End Property
        Public Property LastModifiedBy() As String
          Get
            ' This getter goes through USERDATAENIDBER_Row, so a read can add a row.
            Return Me.USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.USERDATAENIDBER_Row
              ' The empty branch means an equal value writes nothing. Otherwise VALUEDB and VALUE
              ' both receive the new value.
              If ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then

              Else
                .VALUEDB = value
                ' VALUE is overwritten with the raw value, so LastModifiedBy_DESC returns the same
                ' text right after a change.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property LastModifiedBy_DESC() As String
          Get
            ' Reads VALUE, not VALUEDB. The two differ whenever either is written directly on the
            ' child row instead of through LastModifiedBy.
            Return Me.USERDATAENIDBER_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' One row per parent, with the same rules as USERDATAENIDBER_Row. A missing row is created
        ''' even on read.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim cPT As USERDATZUIDBERTable = _
                      DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), _
                                 USERDATZUIDBERTable)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow

            ' Any nonzero count counts as True. Only the first match is used.
            If (cR.Count) Then
              row = DirectCast(cR(0), _
                                USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              row = DirectCast(cPT.NewRow(), _
                                USERDATZUIDBERTable.USERDATZUIDBERRow)

              ' The new row gets a GUID key in "N" format; IDX is left unset.
              row.PKEY = System.Guid.NewGuid().ToString("N")

              ' Linked before AddRow so later calls find this row.
              row.REFPKEY = Me.PKEY
              cPT.AddRow(row)
            End If

            Return row
          End Get
        End Property
        Public Property Author() As String
          Get
            ' Can add a USERDATZUIDBER row as a side effect of reading.
            Return Me.USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.USERDATZUIDBER_Row
              ' An equal value writes nothing. A different value goes to both VALUEDB and VALUE.
              If ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then

              Else
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property Author_DESC() As String
          Get
            ' Reads VALUE, which the Author setter keeps equal to VALUEDB.
            Return Me.USERDATZUIDBER_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Positional accessor for RT_SEARCHABLEBER, used by RT_SEARCHABLEEl. Same rules as
        ''' USERPSWDST01_Row.
        ''' </summary>
        Public ReadOnly Property RT_SEARCHABLEBER_Row( _
               ByVal rowIndex As Integer, _
        Optional ByVal ensureRow As Boolean = False _
        ) As RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow
          Get
            Dim cPT As RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable = _
                      DirectCast(Me.GetSafeChildTableProperties("RT_SEARCHABLEBER"), _
                                 RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow

            ' Existing position: returned unchanged.
            If (cR.Count > rowIndex) Then
              row = DirectCast(cR(rowIndex), _
                                RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow)
            ElseIf (ensureRow) Then
              ' Appends until the position exists.
              Do
                row = DirectCast(cPT.NewRow, _
                                 RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow)
                row.PKEY = System.Guid.NewGuid.ToString("N")
                row.REFPKEY = Me.PKEY
                ' IDX continues from the current count.
                row.IDX = cR.Count
                cPT.AddRow(row)
              Loop While (cR.Count <= rowIndex)
            Else
              ' Nothing when missing and ensureRow is False.
              row = Nothing
            End If

            Return row
          End Get
        End Property
        ''' <summary>
        ''' Listing only.
        ''' </summary>
        Public ReadOnly Property RT_SEARCHABLEBER_Rows() As IEnumerable(Of RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow)
          Get
            Dim cPT As RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable = _
                      DirectCast(Me.GetSafeChildTableProperties("RT_SEARCHABLEBER"), _
                                 RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable)
            Return cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY}).AsEnumerable(Of RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow)
          End Get
        End Property
        ''' <summary>
        ''' Reading returns Nothing for a missing position and creates nothing. Setting fills every
        ''' position up to index.
        ''' </summary>
        Public Property RT_SEARCHABLEEl(ByVal index As Integer) As String
          Get
            Dim row As RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow = Me.RT_SEARCHABLEBER_Row(index)
            If (row Is Nothing) Then Return Nothing
            Return row.VALUEDB
          End Get
          Set(ByVal value As String)
            Dim row As RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow = Me.RT_SEARCHABLEBER_Row(index, True)
            row.VALUEDB = value
          End Set
        End Property
        ''' <summary>
        ''' One ADRSID row per parent. The getter creates it when missing, so ADRSID and ADRSID_DESC
        ''' reads can add a row.
        ''' </summary>
        Public ReadOnly Property ADRSID_Row() As ADRSIDTable.ADRSIDRow
          Get
            Dim cPT As ADRSIDTable = _
                      DirectCast(Me.GetSafeChildTableProperties("ADRSID"), _
                                 ADRSIDTable)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As ADRSIDTable.ADRSIDRow

            ' Any nonzero count counts as True. Extra rows with the same REFPKEY are ignored.
            If (cR.Count) Then
              row = DirectCast(cR(0), _
                                ADRSIDTable.ADRSIDRow)
            Else
              row = DirectCast(cPT.NewRow(), _
                                ADRSIDTable.ADRSIDRow)

              ' Replaces the key from InitRow with a GUID string in "N" format.
              row.PKEY = System.Guid.NewGuid().ToString("N")

              ' Linked before AddRow so that the next lookup returns this row.
              row.REFPKEY = Me.PKEY
              cPT.AddRow(row)
            End If

            Return row
          End Get
        End Property
        Public Property ADRSID() As String
          Get
            ' Returns VALUEDB, the value the view shows under the display name "ADRSID".
            Return Me.ADRSID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.ADRSID_Row
              ' An equal value writes nothing. Otherwise VALUEDB and VALUE get the same value.
              If ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then

              Else
                .VALUEDB = value
                ' Keeps ADRSID_DESC equal to the new value right after a change.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property ADRSID_DESC() As String
          Get
            ' Reads VALUE, shown in the view under "ADRSID_DESC".
            Return Me.ADRSID_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' One STANDORT row per parent. The getter creates it when missing.
        ''' </summary>
        Public ReadOnly Property STANDORT_Row() As STANDORTTable.STANDORTRow
          Get
            Dim cPT As STANDORTTable = _
                      DirectCast(Me.GetSafeChildTableProperties("STANDORT"), _
                                 STANDORTTable)
            Dim cR As ModelRowCollection = _
                      cPT.IndexContainer.GetIndex( _
                                 New ModelColumn() {cPT.REFPKEYColumn} _
                                               ).Rows(New Object() {Me.PKEY})
            Dim row As STANDORTTable.STANDORTRow

            ' Any nonzero count counts as True. Only the first match is used.
            If (cR.Count) Then
              row = DirectCast(cR(0), _
                                STANDORTTable.STANDORTRow)
            Else
              row = DirectCast(cPT.NewRow(), _
                                STANDORTTable.STANDORTRow)

              ' Replaces the key from InitRow with a GUID string in "N" format.
              row.PKEY = System.Guid.NewGuid().ToString("N")

              ' Linked before AddRow so that later lookups return this row.
              row.REFPKEY = Me.PKEY
              cPT.AddRow(row)
            End If

            Return row
          End Get
        End Property
        Public Property STANDORT() As String
          Get
            ' Returns VALUEDB, shown in the view as "STANDORT".
            Return Me.STANDORT_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.STANDORT_Row
              ' An equal value writes nothing. Otherwise both VALUEDB and VALUE are written.
              If ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then

              Else
                .VALUEDB = value
                ' Keeps STANDORT_DESC equal to the new value right after a change.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property STANDORT_DESC() As String
          Get
            ' Reads VALUE, shown in the view as "STANDORT_DESC".
            Return Me.STANDORT_Row.VALUE
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' class ADRSIDTable 
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Class ADRSIDTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Accessors"
      ''' <summary>
      ''' Accessor for PKEY
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "PKEY".
      ''' </remarks>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for REFPKEY
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "REFPKEY".
      ''' </remarks>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for IDX
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "IDX".
      ''' </remarks>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' Accessor for VALUE
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUE".
      ''' </remarks>
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUEFIC
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUEFIC".
      ''' </remarks>
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUEQMODE
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUEQMODE".
      ''' </remarks>
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUEINFOCONDPARAM
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUEINFOCONDPARAM".
      ''' </remarks>
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUEDB
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUEDB".
      ''' </remarks>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Constructors"
      ''' <summary>
      ''' Constructor
      ''' </summary>
      ''' <remarks>
      ''' Constructor of class
      ''' </remarks>
      Protected Sub New()
        ' Columns only; Clone uses this constructor.
        MyBase.New("ADRSID")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        ' Runs after every field is assigned, so no Nothing column is added.
        Me.AddColumns()
        Me.InitClass()
      End Sub
      ''' <summary>
      ''' Constructor
      ''' </summary>
      ''' <remarks>
      ''' Constructor of class
      ''' </remarks>
      Public Sub New(ByVal parentTable As USERPSWDTable)
        ' Attaches this table to a USERPSWDTable parent. The relation USERPSWD_ADRSID joins on the
        ' REFPKEY column created below.
        MyBase.New("ADRSID", parentTable)
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        Me.AddColumns()
        Me.InitClass()
      End Sub
#End Region

#Region "Instance Creators"
      ''' <summary>
      ''' Instance Creator
      ''' </summary>
      ''' <remarks>
      ''' </remarks>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy starts from the parameterless constructor.
        Return MyBase.InitClone(New ADRSIDTable)
      End Function

      ''' <summary>
      ''' Column Creator
      ''' </summary>
      ''' <remarks>
      ''' Adds columns to local collection.
      ''' </remarks>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

#End Region

#Region "New Row"
      ''' <summary>
      ''' Row initialisation
      ''' </summary>
      ''' <remarks>
      ''' Initialise row by setting default PK value.
      ''' </remarks>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The key defaults to the row's own RowIdentifier. ADRSID_Row on USERPSWDRow then replaces
        ' it with a GUID string.
        result.Item(Me.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' New Row
      ''' </summary>
      ''' <remarks>
      ''' Instantiate the row by type whithin inner table: ADRSIDTable.
      ''' </remarks>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New ADRSIDRow(Me))
      End Function
      ''' <summary>
      ''' Row Type
      ''' </summary>
      ''' <remarks>
      ''' Type of row is typeof(ADRSIDRow).
      ''' </remarks>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(ADRSIDRow)
        End Get
      End Property
#End Region

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Reports token, unlike the localStore main table.
          Return PatConstants.enumTableKind.token
        End Get
      End Property
      ''' <summary>
      ''' The properties cast the container to ADRSIDTable. The constructor only accepts that type.
      ''' </summary>
      Public Class ADRSIDRow : Inherits ObroFen.Data.ModelRow
        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' Constructor of class
        ''' </remarks>
        Public Sub New(ByVal table As ADRSIDTable)
          MyBase.New(table)
        End Sub
#Region "Base Properties - from Columns"
        ''' <summary>
        ''' Property PKEY
        ''' </summary>
        ''' <value>Value of PKEY in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDTable).PKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property REFPKEY
        ''' </summary>
        ''' <value>Value of REFPKEY in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDTable).REFPKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property IDX
        ''' </summary>
        ''' <value>Value of IDX in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, ADRSIDTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(Of Integer)(CType(Me._container, ADRSIDTable).IDXColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUE
        ''' </summary>
        ''' <value>Value of VALUE in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDTable).VALUEColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUEFIC
        ''' </summary>
        ''' <value>Value of VALUEFIC in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDTable).VALUEFICColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUEQMODE
        ''' </summary>
        ''' <value>Value of VALUEQMODE in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDTable).VALUEQMODEColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUEINFOCONDPARAM
        ''' </summary>
        ''' <value>Value of VALUEINFOCONDPARAM in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUEDB
        ''' </summary>
        ''' <value>Value of VALUEDB in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDTable).VALUEDBColumn, Value)
          End Set
        End Property
#End Region
      End Class

    End Class

    ''' <summary>
    ''' class STANDORTTable 
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Class STANDORTTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Accessors"
      ''' <summary>
      ''' Accessor for PKEY
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "PKEY".
      ''' </remarks>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for REFPKEY
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "REFPKEY".
      ''' </remarks>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for IDX
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "IDX".
      ''' </remarks>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' Accessor for VALUE
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUE".
      ''' </remarks>
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUEFIC
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUEFIC".
      ''' </remarks>
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUEQMODE
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUEQMODE".
      ''' </remarks>
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUEINFOCONDPARAM
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUEINFOCONDPARAM".
      ''' </remarks>
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUEDB
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUEDB".
      ''' </remarks>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Constructors"
      ''' <summary>
      ''' Constructor
      ''' </summary>
      ''' <remarks>
      ''' Constructor of class
      ''' </remarks>
      Protected Sub New()
        ' Columns only; Clone uses this constructor.
        MyBase.New("STANDORT")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        ' Runs after every field is assigned.
        Me.AddColumns()
        Me.InitClass()
      End Sub
      ''' <summary>
      ''' Constructor
      ''' </summary>
      ''' <remarks>
      ''' Constructor of class
      ''' </remarks>
      Public Sub New(ByVal parentTable As USERPSWDTable)
        ' Attaches this table to a USERPSWDTable parent. The relation USERPSWD_STANDORT joins on
        ' REFPKEY.
        MyBase.New("STANDORT", parentTable)
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        Me.AddColumns()
        Me.InitClass()
      End Sub
#End Region

#Region "Instance Creators"
      ''' <summary>
      ''' Instance Creator
      ''' </summary>
      ''' <remarks>
      ''' </remarks>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy starts from the parameterless constructor.
        Return MyBase.InitClone(New STANDORTTable)
      End Function

      ''' <summary>
      ''' Column Creator
      ''' </summary>
      ''' <remarks>
      ''' Adds columns to local collection.
      ''' </remarks>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

#End Region

#Region "New Row"
      ''' <summary>
      ''' Row initialisation
      ''' </summary>
      ''' <remarks>
      ''' Initialise row by setting default PK value.
      ''' </remarks>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The key defaults to the row's RowIdentifier. STANDORT_Row replaces it with a GUID
        ' string.
        result.Item(Me.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' New Row
      ''' </summary>
      ''' <remarks>
      ''' Instantiate the row by type whithin inner table: STANDORTTable.
      ''' </remarks>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New STANDORTRow(Me))
      End Function
      ''' <summary>
      ''' Row Type
      ''' </summary>
      ''' <remarks>
      ''' Type of row is typeof(STANDORTRow).
      ''' </remarks>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(STANDORTRow)
        End Get
      End Property
#End Region

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Reports token, like the other child tables.
          Return PatConstants.enumTableKind.token
        End Get
      End Property
      ''' <summary>
      ''' The properties cast the container to STANDORTTable. The constructor only accepts that
      ''' type.
      ''' </summary>
      Public Class STANDORTRow : Inherits ObroFen.Data.ModelRow
        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' Constructor of class
        ''' </remarks>
        Public Sub New(ByVal table As STANDORTTable)
          MyBase.New(table)
        End Sub
#Region "Base Properties - from Columns"
        ''' <summary>
        ''' Property PKEY
        ''' </summary>
        ''' <value>Value of PKEY in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, STANDORTTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, STANDORTTable).PKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property REFPKEY
        ''' </summary>
        ''' <value>Value of REFPKEY in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, STANDORTTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, STANDORTTable).REFPKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property IDX
        ''' </summary>
        ''' <value>Value of IDX in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, STANDORTTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(Of Integer)(CType(Me._container, STANDORTTable).IDXColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUE
        ''' </summary>
        ''' <value>Value of VALUE in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, STANDORTTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, STANDORTTable).VALUEColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUEFIC
        ''' </summary>
        ''' <value>Value of VALUEFIC in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, STANDORTTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, STANDORTTable).VALUEFICColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUEQMODE
        ''' </summary>
        ''' <value>Value of VALUEQMODE in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, STANDORTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, STANDORTTable).VALUEQMODEColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUEINFOCONDPARAM
        ''' </summary>
        ''' <value>Value of VALUEINFOCONDPARAM in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, STANDORTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, STANDORTTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUEDB
        ''' </summary>
        ''' <value>Value of VALUEDB in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, STANDORTTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, STANDORTTable).VALUEDBColumn, Value)
          End Set
        End Property
#End Region
      End Class

    End Class

    ''' <summary>
    ''' class CHANGEPASSWORDTable 
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Class CHANGEPASSWORDTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Accessors"
      ''' <summary>
      ''' Accessor for PASSWORD1
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "PASSWORD1".
      ''' </remarks>
      Public ReadOnly PASSWORD1Column As ModelColumn(Of Char())
      ''' <summary>
      ''' Accessor for REFPKEY
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "REFPKEY".
      ''' </remarks>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
#End Region

#Region "Constructors"
      ''' <summary>
      ''' Constructor
      ''' </summary>
      ''' <remarks>
      ''' Constructor of class
      ''' </remarks>
      Protected Sub New()
        ' This table has no PKEY column and no column marked IsPKey, unlike the other tables in
        ' this file.
        MyBase.New("CHANGEPASSWORD")
        Me.PASSWORD1Column = New ModelColumn(Of Char())("PASSWORD1")
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.AddColumns()
        Me.InitClass()
      End Sub
      ''' <summary>
      ''' Constructor
      ''' </summary>
      ''' <remarks>
      ''' Constructor of class
      ''' </remarks>
      Public Sub New(ByVal parentTable As USERPSWDTable)
        ' Attaches this table to a USERPSWDTable parent. The relation USERPSWD_CHANGEPASSWORD
        ' joins on REFPKEY.
        MyBase.New("CHANGEPASSWORD", parentTable)
        Me.PASSWORD1Column = New ModelColumn(Of Char())("PASSWORD1")
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.AddColumns()
        Me.InitClass()
      End Sub
#End Region

#Region "Instance Creators"
      ''' <summary>
      ''' Instance Creator
      ''' </summary>
      ''' <remarks>
      ''' </remarks>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy starts from the parameterless constructor.
        Return MyBase.InitClone(New CHANGEPASSWORDTable)
      End Function

      ''' <summary>
      ''' Column Creator
      ''' </summary>
      ''' <remarks>
      ''' Adds columns to local collection.
      ''' </remarks>
      Protected Sub AddColumns()
        ' Only two columns: PASSWORD1 and REFPKEY.
        Me.Columns.Add(Me.PASSWORD1Column)
        Me.Columns.Add(Me.REFPKEYColumn)
      End Sub

#End Region

#Region "New Row"
      ''' <summary>
      ''' New Row
      ''' </summary>
      ''' <remarks>
      ''' Instantiate the row by type whithin inner table: CHANGEPASSWORDTable.
      ''' </remarks>
      Public Overrides Function NewRow() As ModelRowBase
        ' This class has no InitRow override, so the base InitRow runs. Nothing in this class sets
        ' a primary key.
        Return Me.InitRow(New CHANGEPASSWORDRow(Me))
      End Function
      ''' <summary>
      ''' Row Type
      ''' </summary>
      ''' <remarks>
      ''' Type of row is typeof(CHANGEPASSWORDRow).
      ''' </remarks>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(CHANGEPASSWORDRow)
        End Get
      End Property
#End Region

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Reports token, like the other child tables.
          Return PatConstants.enumTableKind.token
        End Get
      End Property
      ''' <summary>
      ''' The properties cast the container to CHANGEPASSWORDTable. The constructor only accepts
      ''' that type.
      ''' </summary>
      Public Class CHANGEPASSWORDRow : Inherits ObroFen.Data.ModelRow
        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' Constructor of class
        ''' </remarks>
        Public Sub New(ByVal table As CHANGEPASSWORDTable)
          MyBase.New(table)
        End Sub
#Region "Base Properties - from Columns"
        ''' <summary>
        ''' Property PASSWORD1
        ''' </summary>
        ''' <value>Value of PASSWORD1 in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property PASSWORD1() As Char()
          Get
            Return Me.Get(Of Char())(CType(Me._container, CHANGEPASSWORDTable).PASSWORD1Column)
          End Get
          Set(ByVal Value As Char())
            Me.Set(Of Char())(CType(Me._container, CHANGEPASSWORDTable).PASSWORD1Column, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property REFPKEY
        ''' </summary>
        ''' <value>Value of REFPKEY in current tow.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, CHANGEPASSWORDTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, CHANGEPASSWORDTable).REFPKEYColumn, Value)
          End Set
        End Property
#End Region
      End Class

    End Class

    ''' <summary>
    ''' class USERDATAENIDBERTable 
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Class USERDATAENIDBERTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Accessors"
      ''' <summary>
      ''' Accessor for PKEY
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "PKEY".
      ''' </remarks>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for REFPKEY
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "REFPKEY".
      ''' </remarks>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for IDX
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "IDX".
      ''' </remarks>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' Accessor for ID
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "ID".
      ''' </remarks>
      Public ReadOnly IDColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for IDFIC
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "IDFIC".
      ''' </remarks>
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for IDQMODE
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "IDQMODE".
      ''' </remarks>
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for IDINFOCONDPARAM
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "IDINFOCONDPARAM".
      ''' </remarks>
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for IDDB
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "IDDB".
      ''' </remarks>
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUE
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUE".
      ''' </remarks>
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUEFIC
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUEFIC".
      ''' </remarks>
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUEQMODE
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUEQMODE".
      ''' </remarks>
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUEINFOCONDPARAM
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUEINFOCONDPARAM".
      ''' </remarks>
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUEDB
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUEDB".
      ''' </remarks>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Constructors"
      ''' <summary>
      ''' Constructor
      ''' </summary>
      ''' <remarks>
      ''' Constructor of class
      ''' </remarks>
      Protected Sub New()
        ' Columns only; Clone uses this constructor. Besides the VALUE group, this table has the
        ' ID group: ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB.
        MyBase.New("USERDATAENIDBER")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
        Me.IDColumn = New ModelColumn(Of String)("ID")
        Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
        Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
        Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
        Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        ' Runs after every field is assigned.
        Me.AddColumns()
        Me.InitClass()
      End Sub
      ''' <summary>
      ''' Constructor
      ''' </summary>
      ''' <remarks>
      ''' Constructor of class
      ''' </remarks>
      Public Sub New(ByVal parentTable As USERPSWDTable)
        ' Attaches this table to a USERPSWDTable parent.
        MyBase.New("USERDATAENIDBER", parentTable)
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
        Me.IDColumn = New ModelColumn(Of String)("ID")
        Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
        Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
        Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
        Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        Me.AddColumns()
        Me.InitClass()
      End Sub
#End Region

#Region "Instance Creators"
      ''' <summary>
      ''' Instance Creator
      ''' </summary>
      ''' <remarks>
      ''' </remarks>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy starts from the parameterless constructor.
        Return MyBase.InitClone(New USERDATAENIDBERTable)
      End Function

      ''' <summary>
      ''' Column Creator
      ''' </summary>
      ''' <remarks>
      ''' Adds columns to local collection.
      ''' </remarks>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.IDColumn)
        Me.Columns.Add(Me.IDFICColumn)
        Me.Columns.Add(Me.IDQMODEColumn)
        Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
        Me.Columns.Add(Me.IDDBColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

#End Region

#Region "New Row"
      ''' <summary>
      ''' Row initialisation
      ''' </summary>
      ''' <remarks>
      ''' Initialise row by setting default PK value.
      ''' </remarks>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The key defaults to the row's RowIdentifier.
        result.Item(Me.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' New Row
      ''' </summary>
      ''' <remarks>
      ''' Instantiate the row by type whithin inner table: USERDATAENIDBERTable.
      ''' </remarks>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New USERDATAENIDBERRow(Me))
      End Function
      ''' <summary>
      ''' Row Type
      ''' </summary>
      ''' <remarks>
      ''' Type of row is typeof(USERDATAENIDBERRow).
      ''' </remarks>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property
#End Region

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Reports token.
          Return PatConstants.enumTableKind.token
        End Get
      End Property
      ''' <summary>
      ''' The properties cast the container to USERDATAENIDBERTable. The constructor only accepts
      ''' that type.
      ''' </summary>
      Public Class USERDATAENIDBERRow : Inherits ObroFen.Data.ModelRow
        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' Constructor of class
        ''' </remarks>
        Public Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub
#Region "Base Properties - from Columns"
        ''' <summary>
        ''' Property PKEY
        ''' </summary>
        ''' <value>Value of PKEY in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property REFPKEY
        ''' </summary>
        ''' <value>Value of REFPKEY in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property IDX
        ''' </summary>
        ''' <value>Value of IDX in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property ID
        ''' </summary>
        ''' <value>Value of ID in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property ID() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property IDFIC
        ''' </summary>
        ''' <value>Value of IDFIC in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property IDFIC() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property IDQMODE
        ''' </summary>
        ''' <value>Value of IDQMODE in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property IDQMODE() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property IDINFOCONDPARAM
        ''' </summary>
        ''' <value>Value of IDINFOCONDPARAM in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property IDDB
        ''' </summary>
        ''' <value>Value of IDDB in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property IDDB() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUE
        ''' </summary>
        ''' <value>Value of VALUE in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUEFIC
        ''' </summary>
        ''' <value>Value of VALUEFIC in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUEQMODE
        ''' </summary>
        ''' <value>Value of VALUEQMODE in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUEINFOCONDPARAM
        ''' </summary>
        ''' <value>Value of VALUEINFOCONDPARAM in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUEDB
        ''' </summary>
        ''' <value>Value of VALUEDB in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn, Value)
          End Set
        End Property
#End Region
      End Class

    End Class

    ''' <summary>
    ''' class USERDATZUIDBERTable 
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Class USERDATZUIDBERTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Accessors"
      ''' <summary>
      ''' Accessor for PKEY
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "PKEY".
      ''' </remarks>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for REFPKEY
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "REFPKEY".
      ''' </remarks>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for IDX
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "IDX".
      ''' </remarks>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' Accessor for ID
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "ID".
      ''' </remarks>
      Public ReadOnly IDColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for IDFIC
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "IDFIC".
      ''' </remarks>
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for IDQMODE
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "IDQMODE".
      ''' </remarks>
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for IDINFOCONDPARAM
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "IDINFOCONDPARAM".
      ''' </remarks>
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for IDDB
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "IDDB".
      ''' </remarks>
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUE
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUE".
      ''' </remarks>
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUEFIC
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUEFIC".
      ''' </remarks>
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUEQMODE
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUEQMODE".
      ''' </remarks>
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUEINFOCONDPARAM
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUEINFOCONDPARAM".
      ''' </remarks>
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Accessor for VALUEDB
      ''' </summary>
      ''' <remarks>
      ''' Accessor for column "VALUEDB".
      ''' </remarks>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Constructors"
      ''' <summary>
      ''' Constructor
      ''' </summary>
      ''' <remarks>
      ''' Constructor of class
      ''' </remarks>
      Protected Sub New()
        ' Columns only; Clone uses this constructor. The column set is the same as in
        ' USERDATAENIDBERTable.
        MyBase.New("USERDATZUIDBER")
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
        Me.IDColumn = New ModelColumn(Of String)("ID")
        Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
        Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
        Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
        Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        ' Runs after every field is assigned.
        Me.AddColumns()
        Me.InitClass()
      End Sub
      ''' <summary>
      ''' Constructor
      ''' </summary>
      ''' <remarks>
      ''' Constructor of class
      ''' </remarks>
      Public Sub New(ByVal parentTable As USERPSWDTable)
        ' Attaches this table to a USERPSWDTable parent.
        MyBase.New("USERDATZUIDBER", parentTable)
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
        Me.IDColumn = New ModelColumn(Of String)("ID")
        Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
        Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
        Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
        Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        Me.AddColumns()
        Me.InitClass()
      End Sub
#End Region

#Region "Instance Creators"
      ''' <summary>
      ''' Instance Creator
      ''' </summary>
      ''' <remarks>
      ''' </remarks>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy starts from the parameterless constructor.
        Return MyBase.InitClone(New USERDATZUIDBERTable)
      End Function

      ''' <summary>
      ''' Column Creator
      ''' </summary>
      ''' <remarks>
      ''' Adds columns to local collection.
      ''' </remarks>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.IDColumn)
        Me.Columns.Add(Me.IDFICColumn)
        Me.Columns.Add(Me.IDQMODEColumn)
        Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
        Me.Columns.Add(Me.IDDBColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

#End Region

#Region "New Row"
      ''' <summary>
      ''' Row initialisation
      ''' </summary>
      ''' <remarks>
      ''' Initialise row by setting default PK value.
      ''' </remarks>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The key defaults to the row's RowIdentifier.
        result.Item(Me.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' New Row
      ''' </summary>
      ''' <remarks>
      ''' Instantiate the row by type whithin inner table: USERDATZUIDBERTable.
      ''' </remarks>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New USERDATZUIDBERRow(Me))
      End Function
      ''' <summary>
      ''' Row Type
      ''' </summary>
      ''' <remarks>
      ''' Type of row is typeof(USERDATZUIDBERRow).
      ''' </remarks>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property
#End Region

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Reports token.
          Return PatConstants.enumTableKind.token
        End Get
      End Property
      ''' <summary>
      ''' The properties cast the container to USERDATZUIDBERTable. The constructor only accepts
      ''' that type.
      ''' </summary>
      Public Class USERDATZUIDBERRow : Inherits ObroFen.Data.ModelRow
        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' Constructor of class
        ''' </remarks>
        Public Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub
#Region "Base Properties - from Columns"
        ''' <summary>
        ''' Property PKEY
        ''' </summary>
        ''' <value>Value of PKEY in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).PKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property REFPKEY
        ''' </summary>
        ''' <value>Value of REFPKEY in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property IDX
        ''' </summary>
        ''' <value>Value of IDX in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(Of Integer)(CType(Me._container, USERDATZUIDBERTable).IDXColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property ID
        ''' </summary>
        ''' <value>Value of ID in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property ID() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property IDFIC
        ''' </summary>
        ''' <value>Value of IDFIC in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property IDFIC() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDFICColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property IDQMODE
        ''' </summary>
        ''' <value>Value of IDQMODE in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property IDQMODE() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property IDINFOCONDPARAM
        ''' </summary>
        ''' <value>Value of IDINFOCONDPARAM in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property IDDB
        ''' </summary>
        ''' <value>Value of IDDB in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property IDDB() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDDBColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUE
        ''' </summary>
        ''' <value>Value of VALUE in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUEFIC
        ''' </summary>
        ''' <value>Value of VALUEFIC in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUEQMODE
        ''' </summary>
        ''' <value>Value of VALUEQMODE in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUEINFOCONDPARAM
        ''' </summary>
        ''' <value>Value of VALUEINFOCONDPARAM in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Property VALUEDB
        ''' </summary>
        ''' <value>Value of VALUEDB in current row.</value>
        ''' <remarks>
        ''' </remarks>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn, Value)
          End Set
        End Property
#End Region
      End Class

    End Class

#End Region

#Region "Row Class Definition"

    ''' <summary>
    ''' class USERPSWDRowView 
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Class USERPSWDRowView : Inherits ModelRowView

#Region "Columns Accessor"
      ''' <summary>
      ''' BEZEICHNUNG Property
      ''' </summary>
      ''' <value>Value of column BEZEICHNUNG of current row.</value>
      ''' <remarks>
      ''' Property BEZEICHNUNG in maped by USERPSWD_BEZEICHNUNG Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("BEZEICHNUNG")> _
      Public Property USERPSWD_BEZEICHNUNG() As String
        Get
          ' Reads through the view column USERPSWD_BEZEICHNUNG, which wraps
          ' USERPSWDTable.BEZEICHNUNG. The container must be a USERPSWDView, or CType throws.
          Return Me.Get(CType(Me._container, USERPSWDView).USERPSWD_BEZEICHNUNGColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(Me._container, USERPSWDView).USERPSWD_BEZEICHNUNGColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' NEWPW Property
      ''' </summary>
      ''' <value>Value of column NEWPW of current row.</value>
      ''' <remarks>
      ''' Property NEWPW in maped by USERPSWD_NEWPW Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("NEWPW")> _
      Public Property USERPSWD_NEWPW() As Integer
        Get
          ' The display name drops the USERPSWD_ prefix, as it does for every column of the main
          ' table.
          Return Me.Get(CType(Me._container, USERPSWDView).USERPSWD_NEWPWColumn)
        End Get
        Set(ByVal Value As Integer)
          Me.Set(CType(Me._container, USERPSWDView).USERPSWD_NEWPWColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' NOPWFP Property
      ''' </summary>
      ''' <value>Value of column NOPWFP of current row.</value>
      ''' <remarks>
      ''' Property NOPWFP in maped by USERPSWD_NOPWFP Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("NOPWFP")> _
      Public Property USERPSWD_NOPWFP() As Integer
        Get
          Return Me.Get(CType(Me._container, USERPSWDView).USERPSWD_NOPWFPColumn)
        End Get
        Set(ByVal Value As Integer)
          Me.Set(CType(Me._container, USERPSWDView).USERPSWD_NOPWFPColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' PASSWORDHASH Property
      ''' </summary>
      ''' <value>Value of column PASSWORDHASH of current row.</value>
      ''' <remarks>
      ''' Property PASSWORDHASH in maped by USERPSWD_PASSWORDHASH Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("PASSWORDHASH")> _
      Public Property USERPSWD_PASSWORDHASH() As String
        Get
          Return Me.Get(CType(Me._container, USERPSWDView).USERPSWD_PASSWORDHASHColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(Me._container, USERPSWDView).USERPSWD_PASSWORDHASHColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' PATTERN Property
      ''' </summary>
      ''' <value>Value of column PATTERN of current row.</value>
      ''' <remarks>
      ''' Property PATTERN in maped by USERPSWD_PATTERN Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("PATTERN")> _
      Public Property USERPSWD_PATTERN() As Integer
        Get
          Return Me.Get(CType(Me._container, USERPSWDView).USERPSWD_PATTERNColumn)
        End Get
        Set(ByVal Value As Integer)
          Me.Set(CType(Me._container, USERPSWDView).USERPSWD_PATTERNColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' PKEY Property
      ''' </summary>
      ''' <value>Value of column PKEY of current row.</value>
      ''' <remarks>
      ''' Property PKEY in maped by USERPSWD_PKEY Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("PKEY")> _
      Public Property USERPSWD_PKEY() As String
        Get
          ' PKEY is writable here. Child lookups on USERPSWDRow match on its current value.
          Return Me.Get(CType(Me._container, USERPSWDView).USERPSWD_PKEYColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(Me._container, USERPSWDView).USERPSWD_PKEYColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' PREVENTCONNECTION Property
      ''' </summary>
      ''' <value>Value of column PREVENTCONNECTION of current row.</value>
      ''' <remarks>
      ''' Property PREVENTCONNECTION in maped by USERPSWD_PREVENTCONNECTION Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("PREVENTCONNECTION")> _
      Public Property USERPSWD_PREVENTCONNECTION() As Integer
        Get
          Return Me.Get(CType(Me._container, USERPSWDView).USERPSWD_PREVENTCONNECTIONColumn)
        End Get
        Set(ByVal Value As Integer)
          Me.Set(CType(Me._container, USERPSWDView).USERPSWD_PREVENTCONNECTIONColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' PWRUNOUT Property
      ''' </summary>
      ''' <value>Value of column PWRUNOUT of current row.</value>
      ''' <remarks>
      ''' Property PWRUNOUT in maped by USERPSWD_PWRUNOUT Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("PWRUNOUT")> _
      Public Property USERPSWD_PWRUNOUT() As Integer
        Get
          Return Me.Get(CType(Me._container, USERPSWDView).USERPSWD_PWRUNOUTColumn)
        End Get
        Set(ByVal Value As Integer)
          Me.Set(CType(Me._container, USERPSWDView).USERPSWD_PWRUNOUTColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' PWRUNOUTDAYS Property
      ''' </summary>
      ''' <value>Value of column PWRUNOUTDAYS of current row.</value>
      ''' <remarks>
      ''' Property PWRUNOUTDAYS in maped by USERPSWD_PWRUNOUTDAYS Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("PWRUNOUTDAYS")> _
      Public Property USERPSWD_PWRUNOUTDAYS() As Integer
        Get
          Return Me.Get(CType(Me._container, USERPSWDView).USERPSWD_PWRUNOUTDAYSColumn)
        End Get
        Set(ByVal Value As Integer)
          Me.Set(CType(Me._container, USERPSWDView).USERPSWD_PWRUNOUTDAYSColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' PWRUNOUTSTART Property
      ''' </summary>
      ''' <value>Value of column PWRUNOUTSTART of current row.</value>
      ''' <remarks>
      ''' Property PWRUNOUTSTART in maped by USERPSWD_PWRUNOUTSTART Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("PWRUNOUTSTART")> _
      Public Property USERPSWD_PWRUNOUTSTART() As Date
        Get
          ' Date value, wrapping USERPSWDTable.PWRUNOUTSTART.
          Return Me.Get(CType(Me._container, USERPSWDView).USERPSWD_PWRUNOUTSTARTColumn)
        End Get
        Set(ByVal Value As Date)
          Me.Set(CType(Me._container, USERPSWDView).USERPSWD_PWRUNOUTSTARTColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' ADRSID_DESC Property
      ''' </summary>
      ''' <value>Value of column ADRSID_DESC of current row.</value>
      ''' <remarks>
      ''' Property VALUE in maped by ADRSID_VALUE Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("ADRSID_DESC")> _
      Public Property ADRSID_VALUE() As String
        Get
          ' Shown as "ADRSID_DESC", the same VALUE that USERPSWDRow.ADRSID_DESC reads and the
          ' ADRSID setter writes.
          Return Me.Get(CType(Me._container, USERPSWDView).ADRSID_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(Me._container, USERPSWDView).ADRSID_VALUEColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' ADRSID Property
      ''' </summary>
      ''' <value>Value of column ADRSID of current row.</value>
      ''' <remarks>
      ''' Property VALUEDB in maped by ADRSID_VALUEDB Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("ADRSID")> _
      Public Property ADRSID_VALUEDB() As String
        Get
          ' Shown as "ADRSID", matching USERPSWDRow.ADRSID, which reads VALUEDB.
          Return Me.Get(CType(Me._container, USERPSWDView).ADRSID_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(Me._container, USERPSWDView).ADRSID_VALUEDBColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' ADRSID_VALUEFIC Property
      ''' </summary>
      ''' <value>Value of column ADRSID_VALUEFIC of current row.</value>
      ''' <remarks>
      ''' Property VALUEFIC in maped by ADRSID_VALUEFIC Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("ADRSID_VALUEFIC")> _
      Public Property ADRSID_VALUEFIC() As String
        Get
          ' The display name keeps the table prefix, because STANDORT has a column of the same
          ' name.
          Return Me.Get(CType(Me._container, USERPSWDView).ADRSID_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(Me._container, USERPSWDView).ADRSID_VALUEFICColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' ADRSID_VALUEINFOCONDPARAM Property
      ''' </summary>
      ''' <value>Value of column ADRSID_VALUEINFOCONDPARAM of current row.</value>
      ''' <remarks>
      ''' Property VALUEINFOCONDPARAM in maped by ADRSID_VALUEINFOCONDPARAM Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("ADRSID_VALUEINFOCONDPARAM")> _
      Public Property ADRSID_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(Me._container, USERPSWDView).ADRSID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(Me._container, USERPSWDView).ADRSID_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' ADRSID_VALUEQMODE Property
      ''' </summary>
      ''' <value>Value of column ADRSID_VALUEQMODE of current row.</value>
      ''' <remarks>
      ''' Property VALUEQMODE in maped by ADRSID_VALUEQMODE Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("ADRSID_VALUEQMODE")> _
      Public Property ADRSID_VALUEQMODE() As String
        Get
          Return Me.Get(CType(Me._container, USERPSWDView).ADRSID_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(Me._container, USERPSWDView).ADRSID_VALUEQMODEColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' STANDORT_DESC Property
      ''' </summary>
      ''' <value>Value of column STANDORT_DESC of current row.</value>
      ''' <remarks>
      ''' Property VALUE in maped by STANDORT_VALUE Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("STANDORT_DESC")> _
      Public Property STANDORT_VALUE() As String
        Get
          ' Shown as "STANDORT_DESC", the VALUE that USERPSWDRow.STANDORT_DESC reads.
          Return Me.Get(CType(Me._container, USERPSWDView).STANDORT_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(Me._container, USERPSWDView).STANDORT_VALUEColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' STANDORT Property
      ''' </summary>
      ''' <value>Value of column STANDORT of current row.</value>
      ''' <remarks>
      ''' Property VALUEDB in maped by STANDORT_VALUEDB Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("STANDORT")> _
      Public Property STANDORT_VALUEDB() As String
        Get
          ' Shown as "STANDORT", matching USERPSWDRow.STANDORT, which reads VALUEDB.
          Return Me.Get(CType(Me._container, USERPSWDView).STANDORT_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(Me._container, USERPSWDView).STANDORT_VALUEDBColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' STANDORT_VALUEFIC Property
      ''' </summary>
      ''' <value>Value of column STANDORT_VALUEFIC of current row.</value>
      ''' <remarks>
      ''' Property VALUEFIC in maped by STANDORT_VALUEFIC Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("STANDORT_VALUEFIC")> _
      Public Property STANDORT_VALUEFIC() As String
        Get
          Return Me.Get(CType(Me._container, USERPSWDView).STANDORT_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(Me._container, USERPSWDView).STANDORT_VALUEFICColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' STANDORT_VALUEINFOCONDPARAM Property
      ''' </summary>
      ''' <value>Value of column STANDORT_VALUEINFOCONDPARAM of current row.</value>
      ''' <remarks>
      ''' Property VALUEINFOCONDPARAM in maped by STANDORT_VALUEINFOCONDPARAM Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("STANDORT_VALUEINFOCONDPARAM")> _
      Public Property STANDORT_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(Me._container, USERPSWDView).STANDORT_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(Me._container, USERPSWDView).STANDORT_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' STANDORT_VALUEQMODE Property
      ''' </summary>
      ''' <value>Value of column STANDORT_VALUEQMODE of current row.</value>
      ''' <remarks>
      ''' Property VALUEQMODE in maped by STANDORT_VALUEQMODE Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("STANDORT_VALUEQMODE")> _
      Public Property STANDORT_VALUEQMODE() As String
        Get
          Return Me.Get(CType(Me._container, USERPSWDView).STANDORT_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(Me._container, USERPSWDView).STANDORT_VALUEQMODEColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' PASSWORD1 Property
      ''' </summary>
      ''' <value>Value of column PASSWORD1 of current row.</value>
      ''' <remarks>
      ''' Property PASSWORD1 in maped by CHANGEPASSWORD_PASSWORD1 Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("CHANGEPASSWORD_PASSWORD1")> _
      Public Property CHANGEPASSWORD_PASSWORD1() As Char()
        Get
          ' Char() value. The display name keeps the CHANGEPASSWORD_ prefix, unlike the main
          ' table's columns.
          Return Me.Get(CType(Me._container, USERPSWDView).CHANGEPASSWORD_PASSWORD1Column)
        End Get
        Set(ByVal Value As Char())
          Me.Set(CType(Me._container, USERPSWDView).CHANGEPASSWORD_PASSWORD1Column, Value)
        End Set
      End Property
      ''' <summary>
      ''' REFPKEY Property
      ''' </summary>
      ''' <value>Value of column REFPKEY of current row.</value>
      ''' <remarks>
      ''' Property REFPKEY in maped by CHANGEPASSWORD_REFPKEY Property
      ''' in this Class.
      ''' </remarks>
      <DisplayName("CHANGEPASSWORD_REFPKEY")> _
      Public Property CHANGEPASSWORD_REFPKEY() As String
        Get
          ' The only key of CHANGEPASSWORD in the view, since that table has no PKEY column.
          Return Me.Get(CType(Me._container, USERPSWDView).CHANGEPASSWORD_REFPKEYColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(Me._container, USERPSWDView).CHANGEPASSWORD_REFPKEYColumn, Value)
        End Set
      End Property
#End Region
    End Class

#End Region

  End Class

End Namespace
