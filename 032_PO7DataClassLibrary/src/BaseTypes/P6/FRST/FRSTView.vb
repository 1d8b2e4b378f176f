' Declares the column slots of the FRST model view and the constructors that bind the view to its
' data, all built on ModelView. Each column is a protected ModelColumn whose two type arguments
' name the same .NET type, so each declaration fixes the value type that column carries. A view
' built from a document first wraps the document in a new FRSTTable, then hands that table to the
' base class under the name "FRST". A view built from a parent row passes that row and a
' ModelRelation to the base class under the same name instead. Option Strict Off allows implicit
' narrowing conversions and late binding in this file, while Option Explicit On still requires
' every variable to be declared.
Option Strict Off
Option Explicit On

Imports ObroFen.Data.PrimitiveCommon
Imports ObroFen.Data
Imports ObroFen
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports System.xml

Namespace BaseTypes.P6.FRST

Partial Public Class FRSTView
  Inherits ObroFen.Data.Specialized.ModelView

#Region "Field definitions"

#Region "Business layer columns"

''' <summary>
''' The business-layer columns use only three value types: String, Int32 and DateTime. Because
''' Option Strict is off, assigning a value of another type to one of them in this file compiles and
''' is converted at run time rather than being rejected at build time.
''' </summary>
Protected _FRST_AMTAZColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_BELBETRColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_BETEKEColumn As ModelColumn(Of System.Int32, System.Int32)
Protected _FRST_BEZPRSColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_BEZPRSIZColumn As ModelColumn(Of System.String, System.String)
''' <summary>
''' Several identifiers contain the letter Ä. Visual Basic accepts Unicode letters in names, so any
''' code that refers to these fields must use the identical character and not a spelled-out
''' substitute such as AE.
''' </summary>
Protected _FRST_DATUMÄN1Column As ModelColumn(Of System.DateTime, System.DateTime)
Protected _FRST_DATUMÄN2Column As ModelColumn(Of System.DateTime, System.DateTime)
Protected _FRST_DATUMÄN3Column As ModelColumn(Of System.DateTime, System.DateTime)
''' <summary>
''' The PRF series has no number on its first member and then continues with 2 and 3, while the ÄN
''' series starts at 1. Code that builds these field names from a counter cannot treat the two
''' series the same way.
''' </summary>
Protected _FRST_DATUMPRFColumn As ModelColumn(Of System.DateTime, System.DateTime)
Protected _FRST_DATUMPRF2Column As ModelColumn(Of System.DateTime, System.DateTime)
Protected _FRST_DATUMPRF3Column As ModelColumn(Of System.DateTime, System.DateTime)
Protected _FRST_DATUMZUColumn As ModelColumn(Of System.DateTime, System.DateTime)
Protected _FRST_EMPFNAMEPOSTColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_EMPFNAMEPOSTIZColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_ERLDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
Protected _FRST_ERLUIDColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_FRSTMEMOColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_GEBZHLColumn As ModelColumn(Of System.Int32, System.Int32)
Protected _FRST_GEGIZColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_GEGNAMEColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_KWColumn As ModelColumn(Of System.Int32, System.Int32)
Protected _FRST_LANDSLColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_PKEYColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_POSTEINColumn As ModelColumn(Of System.DateTime, System.DateTime)
Protected _FRST_PRIOColumn As ModelColumn(Of System.String, System.String)
''' <summary>
''' Every SER-prefixed column is Int32, unlike the neighbouring text columns.
''' </summary>
Protected _FRST_SERDAYColumn As ModelColumn(Of System.Int32, System.Int32)
Protected _FRST_SERIEColumn As ModelColumn(Of System.Int32, System.Int32)
Protected _FRST_SERKEINFEIERTAGColumn As ModelColumn(Of System.Int32, System.Int32)
Protected _FRST_SERMONColumn As ModelColumn(Of System.Int32, System.Int32)
Protected _FRST_SERWDYColumn As ModelColumn(Of System.Int32, System.Int32)
Protected _FRST_STIWOColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_STIWO2Column As ModelColumn(Of System.String, System.String)
Protected _FRST_STRANMColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_STRDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
Protected _FRST_STRUIDColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_TERBISColumn As ModelColumn(Of System.DateTime, System.DateTime)
Protected _FRST_TERMINColumn As ModelColumn(Of System.DateTime, System.DateTime)
Protected _FRST_TERTXTColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_UNIFLDColumn As ModelColumn(Of System.String, System.String)
''' <summary>
''' The USERÄN, USERPRF and USERZU string columns repeat the suffixes of the DateTime columns
''' DATUMÄN, DATUMPRF and DATUMZU declared above, including the same irregular numbering.
''' </summary>
Protected _FRST_USERÄN1Column As ModelColumn(Of System.String, System.String)
Protected _FRST_USERÄN2Column As ModelColumn(Of System.String, System.String)
Protected _FRST_USERÄN3Column As ModelColumn(Of System.String, System.String)
Protected _FRST_USERPRFColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_USERPRF2Column As ModelColumn(Of System.String, System.String)
Protected _FRST_USERPRF3Column As ModelColumn(Of System.String, System.String)
Protected _FRST_USERZUColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_VNREColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_WEIVONColumn As ModelColumn(Of System.String, System.String)
Protected _FRST_ZTAUFWColumn As ModelColumn(Of System.String, System.String)
#End Region

#Region "Raw columns and columns relating to field sets or lookups"
''' <summary>
''' Raw columns are grouped by prefix. Every prefix in this region has VALUE, VALUEDB, VALUEFIC,
''' VALUEINFOCONDPARAM and VALUEQMODE members, and some prefixes add numbered VALUE members. All of
''' them are String except one.
''' </summary>
Protected _AMTAZID_VALUEColumn As ModelColumn(Of System.String, System.String)
Protected _AMTAZID_VALUEDBColumn As ModelColumn(Of System.String, System.String)
Protected _AMTAZID_VALUEFICColumn As ModelColumn(Of System.String, System.String)
Protected _AMTAZID_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
Protected _AMTAZID_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
Protected _ANLASS_VALUEColumn As ModelColumn(Of System.String, System.String)
Protected _ANLASS_VALUEDBColumn As ModelColumn(Of System.String, System.String)
Protected _ANLASS_VALUEFICColumn As ModelColumn(Of System.String, System.String)
Protected _ANLASS_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
Protected _ANLASS_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
Protected _BEZPRSID_VALUEColumn As ModelColumn(Of System.String, System.String)
Protected _BEZPRSID_VALUEDBColumn As ModelColumn(Of System.String, System.String)
Protected _BEZPRSID_VALUEFICColumn As ModelColumn(Of System.String, System.String)
Protected _BEZPRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
Protected _BEZPRSID_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
''' <summary>
''' BEZPRSNR is the first prefix with a numbered member. Its VALUE1 sits between VALUE and VALUEDB,
''' and every later group with numbered members keeps that same order.
''' </summary>
Protected _BEZPRSNR_VALUEColumn As ModelColumn(Of System.String, System.String)
Protected _BEZPRSNR_VALUE1Column As ModelColumn(Of System.String, System.String)
Protected _BEZPRSNR_VALUEDBColumn As ModelColumn(Of System.String, System.String)
Protected _BEZPRSNR_VALUEFICColumn As ModelColumn(Of System.String, System.String)
Protected _BEZPRSNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
Protected _BEZPRSNR_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
Protected _C01FELD_VALUEColumn As ModelColumn(Of System.String, System.String)
Protected _C01FELD_VALUE1Column As ModelColumn(Of System.String, System.String)
Protected _C01FELD_VALUE2Column As ModelColumn(Of System.String, System.String)
Protected _C01FELD_VALUEDBColumn As ModelColumn(Of System.String, System.String)
Protected _C01FELD_VALUEFICColumn As ModelColumn(Of System.String, System.String)
Protected _C01FELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
Protected _C01FELD_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
''' <summary>
''' C01FELD2 has exactly the same shape as C01FELD: VALUE through VALUE2 plus the five common
''' suffixes. A change to one group usually needs the matching change in the other.
''' </summary>
Protected _C01FELD2_VALUEColumn As ModelColumn(Of System.String, System.String)
Protected _C01FELD2_VALUE1Column As ModelColumn(Of System.String, System.String)
Protected _C01FELD2_VALUE2Column As ModelColumn(Of System.String, System.String)
Protected _C01FELD2_VALUEDBColumn As ModelColumn(Of System.String, System.String)
Protected _C01FELD2_VALUEFICColumn As ModelColumn(Of System.String, System.String)
Protected _C01FELD2_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
Protected _C01FELD2_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
Protected _EMPFNAMEPOSTID_VALUEColumn As ModelColumn(Of System.String, System.String)
Protected _EMPFNAMEPOSTID_VALUEDBColumn As ModelColumn(Of System.String, System.String)
Protected _EMPFNAMEPOSTID_VALUEFICColumn As ModelColumn(Of System.String, System.String)
Protected _EMPFNAMEPOSTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
Protected _EMPFNAMEPOSTID_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
Protected _EMPFNAMEPOSTNR_VALUEColumn As ModelColumn(Of System.String, System.String)
Protected _EMPFNAMEPOSTNR_VALUE1Column As ModelColumn(Of System.String, System.String)
Protected _EMPFNAMEPOSTNR_VALUEDBColumn As ModelColumn(Of System.String, System.String)
Protected _EMPFNAMEPOSTNR_VALUEFICColumn As ModelColumn(Of System.String, System.String)
Protected _EMPFNAMEPOSTNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
Protected _EMPFNAMEPOSTNR_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
Protected _ETID_VALUEColumn As ModelColumn(Of System.String, System.String)
Protected _ETID_VALUE1Column As ModelColumn(Of System.String, System.String)
Protected _ETID_VALUEDBColumn As ModelColumn(Of System.String, System.String)
Protected _ETID_VALUEFICColumn As ModelColumn(Of System.String, System.String)
Protected _ETID_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
Protected _ETID_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
''' <summary>
''' FRINST has the longest numbered run, VALUE1 through VALUE5, and it is the only group that mixes
''' value types.
''' </summary>
Protected _FRINST_VALUEColumn As ModelColumn(Of System.String, System.String)
Protected _FRINST_VALUE1Column As ModelColumn(Of System.String, System.String)
Protected _FRINST_VALUE2Column As ModelColumn(Of System.String, System.String)
Protected _FRINST_VALUE3Column As ModelColumn(Of System.String, System.String)
''' <summary>
''' This is the only Double in the raw region. Code that handles raw columns uniformly as text must
''' treat this one separately, and with Option Strict off an implicit conversion from String would
''' compile but could fail at run time.
''' </summary>
Protected _FRINST_VALUE4Column As ModelColumn(Of System.Double, System.Double)
Protected _FRINST_VALUE5Column As ModelColumn(Of System.String, System.String)
Protected _FRINST_VALUEDBColumn As ModelColumn(Of System.String, System.String)
Protected _FRINST_VALUEFICColumn As ModelColumn(Of System.String, System.String)
Protected _FRINST_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
Protected _FRINST_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
Protected _GEGID_VALUEColumn As ModelColumn(Of System.String, System.String)
Protected _GEGID_VALUEDBColumn As ModelColumn(Of System.String, System.String)
Protected _GEGID_VALUEFICColumn As ModelColumn(Of System.String, System.String)
Protected _GEGID_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
Protected _GEGID_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
Protected _GEGNR_VALUEColumn As ModelColumn(Of System.String, System.String)
Protected _GEGNR_VALUE1Column As ModelColumn(Of System.String, System.String)
Protected _GEGNR_VALUEDBColumn As ModelColumn(Of System.String, System.String)
Protected _GEGNR_VALUEFICColumn As ModelColumn(Of System.String, System.String)
Protected _GEGNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
Protected _GEGNR_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
Protected _HINWEIS_VALUEColumn As ModelColumn(Of System.String, System.String)
Protected _HINWEIS_VALUEDBColumn As ModelColumn(Of System.String, System.String)
Protected _HINWEIS_VALUEFICColumn As ModelColumn(Of System.String, System.String)
Protected _HINWEIS_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
Protected _HINWEIS_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
Protected _TERSTA_VALUEColumn As ModelColumn(Of System.String, System.String)
Protected _TERSTA_VALUE1Column As ModelColumn(Of System.String, System.String)
Protected _TERSTA_VALUEDBColumn As ModelColumn(Of System.String, System.String)
Protected _TERSTA_VALUEFICColumn As ModelColumn(Of System.String, System.String)
Protected _TERSTA_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
Protected _TERSTA_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
Protected _TERTYP_VALUEColumn As ModelColumn(Of System.String, System.String)
Protected _TERTYP_VALUEDBColumn As ModelColumn(Of System.String, System.String)
Protected _TERTYP_VALUEFICColumn As ModelColumn(Of System.String, System.String)
Protected _TERTYP_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
Protected _TERTYP_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
''' <summary>
''' UZ is the last raw group and carries three numbered members, VALUE1 to VALUE3, ahead of the five
''' common suffixes.
''' </summary>
Protected _UZ_VALUEColumn As ModelColumn(Of System.String, System.String)
Protected _UZ_VALUE1Column As ModelColumn(Of System.String, System.String)
Protected _UZ_VALUE2Column As ModelColumn(Of System.String, System.String)
Protected _UZ_VALUE3Column As ModelColumn(Of System.String, System.String)
Protected _UZ_VALUEDBColumn As ModelColumn(Of System.String, System.String)
Protected _UZ_VALUEFICColumn As ModelColumn(Of System.String, System.String)
Protected _UZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
Protected _UZ_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
#End Region

#End Region

#Region "Table constructors"

  ''' <summary>
  ''' Standard constructor, creating a new table.
  ''' </summary>
  Public Sub New(document As FRSTDocument)
    ' Me.New must be the first statement in a constructor, so the table is created inline. Each
    ' call builds a separate FRSTTable from the given document, so two views made this way over
    ' one document hold different table instances. All remaining setup runs through the table
    ' overload.
    Me.New(New FRSTTable(document))
  End Sub

  ''' <summary>
  ''' Standard constructor, using an existing table.
  ''' </summary>
  Public Sub New(mt As FRSTTable)
      ' The name "FRST" is written as a literal here and in both relation constructors below. If
      ' it changes, all three must change together, or views made by different constructors would
      ' pass different names to the base class.
      MyBase.New("FRST", mt)
  End Sub

  ''' <summary>
  ''' Constructor for use with master row and relation.
  ''' </summary>
  Public Sub New(parentRow As FRSTView.FRSTRowView, relation As Data.ModelRelation)
      ' This overload takes the parent as a row view. The compiler picks between it and the next
      ' overload by the static type of the parent argument. With Option Strict off, an
      ' Object-typed argument moves that choice to run time.
      MyBase.New("FRST", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Constructor for use with master row and relation.
  ''' </summary>
  Public Sub New(parentRow As FRSTView.FRSTTable.FRSTRow, relation As Data.ModelRelation)
      ' This overload is the same as the previous one except that the parent is a row of the
      ' nested FRSTTable type rather than a row view. Having both lets callers holding either kind
      ' of row pass it directly with the same relation.
      MyBase.New("FRST", parentRow, relation)
  End Sub

#End Region

End Class

End Namespace
