' Declares a named model view over AGEB data on top of the ModelView base class, with the literal
' name "AGEB" passed to the base by every constructor. A view can stand over a whole AGEBTable,
' one built from an AGEBDocument or one passed in. It can also be a child view beneath a parent
' row, reached through a ModelRelation. The class holds typed ModelColumn handles for the stored
' AGEB columns, plus a second group of handles listed as searchable properties.
Imports PO7.Constants
Imports PO7.Tools
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7.Data.Validation
Imports PO7.Data.Validation.ValidationCodes
Imports System.Xml.XPath
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Imports ObroFen.Utils

Namespace BaseTypes.P6.AGEB

  Partial Public Class AGEBView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors"

    ''' <summary>
    ''' Convenience entry point: wraps the document in a fresh AGEBTable and then goes through the
    ''' table constructor, so both paths reach the base the same way.
    ''' </summary>
    Public Sub New(ByVal document As AGEBDocument)
      ' MyClass makes this call go to the AGEBTable overload declared in this class, not to an
      ' override in a derived class.
      MyClass.New(New AGEBTable(document))
    End Sub

    ''' <summary>
    ''' Root view over an existing table, with no parent row or relation.
    ''' </summary>
    Public Sub New(ByVal mt As AGEBTable)
      MyBase.New("AGEB", mt)
    End Sub

    ''' <summary>
    ''' Child view under a parent row view, following the given relation. It shares the "AGEB" name
    ''' with the root view.
    ''' </summary>
    Public Sub New(ByVal parentRow As AGEBRowView, ByVal relation As ModelRelation)
      MyBase.New("AGEB", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view overload, but the parent is a raw AGEBTable.AGEBRow. Both overloads
    ''' forward to the same base signature, so callers can pass either kind of parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As AGEBTable.AGEBRow, ByVal relation As ModelRelation)
      MyBase.New("AGEB", parentRow, relation)
    End Sub

#End Region

#Region "Columns"

#Region "Fields"
    ''' <summary>
    ''' Column handles for the stored AGEB fields. Each handle uses the same type for both generic
    ''' parameters, so no column here declares a different outer and inner type.
    ''' </summary>
    Protected _AGEB_AMTCODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Numbered runs belong together: AMTTEXTEL01–05 and TEXTEL01–05 here, RT_FIPASPRBEZEICHNUNG1–4
    ''' with RT_FIPASPRID1–4 below. Code that walks one run by index must cover all of its members.
    ''' </summary>
    Protected _AGEB_AMTTEXTEL01Column As ModelColumn(Of String, String)
    Protected _AGEB_AMTTEXTEL02Column As ModelColumn(Of String, String)
    Protected _AGEB_AMTTEXTEL03Column As ModelColumn(Of String, String)
    Protected _AGEB_AMTTEXTEL04Column As ModelColumn(Of String, String)
    Protected _AGEB_AMTTEXTEL05Column As ModelColumn(Of String, String)
    Protected _AGEB_CODEABRECHColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The Date columns are DATUMÄN1–3 and DATUMZU, together with GÜLDATUM further down. They pair
    ''' with the String columns USERÄN1–3 and USERZU by suffix.
    ''' </summary>
    Protected _AGEB_DATUMÄN1Column As ModelColumn(Of Date, Date)
    Protected _AGEB_DATUMÄN2Column As ModelColumn(Of Date, Date)
    Protected _AGEB_DATUMÄN3Column As ModelColumn(Of Date, Date)
    Protected _AGEB_DATUMZUColumn As ModelColumn(Of Date, Date)
    ''' <summary>
    ''' GEBLAND1A and GEBLAND2A are Decimal. HGRUFAR and VGRUFAR further down are Double, so values
    ''' moved between these pairs need an explicit conversion.
    ''' </summary>
    Protected _AGEB_GEBLAND1AColumn As ModelColumn(Of Decimal, Decimal)
    Protected _AGEB_GEBLAND2AColumn As ModelColumn(Of Decimal, Decimal)
    Protected _AGEB_GUELVGLOPColumn As ModelColumn(Of String, String)
    Protected _AGEB_GÜLDATUMColumn As ModelColumn(Of Date, Date)
    Protected _AGEB_GÜLINTIDColumn As ModelColumn(Of String, String)
    Protected _AGEB_HGRUFARColumn As ModelColumn(Of Double, Double)
    ''' <summary>
    ''' MWST is the only Integer column in the class.
    ''' </summary>
    Protected _AGEB_MWSTColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' PKEY is a String column like most of the others; nothing in this class gives it a separate
    ''' type.
    ''' </summary>
    Protected _AGEB_PKEYColumn As ModelColumn(Of String, String)
    Protected _AGEB_RT_FIPASPRBEZEICHNUNG1Column As ModelColumn(Of String, String)
    Protected _AGEB_RT_FIPASPRBEZEICHNUNG2Column As ModelColumn(Of String, String)
    Protected _AGEB_RT_FIPASPRBEZEICHNUNG3Column As ModelColumn(Of String, String)
    Protected _AGEB_RT_FIPASPRBEZEICHNUNG4Column As ModelColumn(Of String, String)
    Protected _AGEB_RT_FIPASPRID1Column As ModelColumn(Of String, String)
    Protected _AGEB_RT_FIPASPRID2Column As ModelColumn(Of String, String)
    Protected _AGEB_RT_FIPASPRID3Column As ModelColumn(Of String, String)
    Protected _AGEB_RT_FIPASPRID4Column As ModelColumn(Of String, String)
    Protected _AGEB_STICHWORTColumn As ModelColumn(Of String, String)
    Protected _AGEB_TEXTEL01Column As ModelColumn(Of String, String)
    Protected _AGEB_TEXTEL02Column As ModelColumn(Of String, String)
    Protected _AGEB_TEXTEL03Column As ModelColumn(Of String, String)
    Protected _AGEB_TEXTEL04Column As ModelColumn(Of String, String)
    Protected _AGEB_TEXTEL05Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' USERÄN1–3 and USERZU line up with DATUMÄN1–3 and DATUMZU by suffix.
    ''' </summary>
    Protected _AGEB_USERÄN1Column As ModelColumn(Of String, String)
    Protected _AGEB_USERÄN2Column As ModelColumn(Of String, String)
    Protected _AGEB_USERÄN3Column As ModelColumn(Of String, String)
    Protected _AGEB_USERZUColumn As ModelColumn(Of String, String)
    Protected _AGEB_VGRUFARColumn As ModelColumn(Of Double, Double)
#End Region

#Region "searchable Properties"

    ''' <summary>
    ''' Searchable group: nine prefixes (ABRCODE, DID, GEBOVGART, GÜLDATID, KRZLBEHÖRDE, SID,
    ''' WÄHSLLAND1, WÄHSLLAND2, ZDIFF). Each prefix carries VALUE, VALUEDB, VALUEFIC,
    ''' VALUEINFOCONDPARAM and VALUEQMODE, all typed String.
    ''' </summary>
    Protected _ABRCODE_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' ABRCODE is the only prefix with an extra VALUE1 handle, giving it six columns against five
    ''' for every other prefix.
    ''' </summary>
    Protected _ABRCODE_VALUE1Column As ModelColumn(Of String, String)
    Protected _ABRCODE_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _ABRCODE_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ABRCODE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ABRCODE_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' DID through ZDIFF repeat the five-suffix pattern exactly. A new searchable prefix added here
    ''' should follow the same five suffixes to stay consistent.
    ''' </summary>
    Protected _DID_VALUEColumn As ModelColumn(Of String, String)
    Protected _DID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _DID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _DID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _DID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _GEBOVGART_VALUEColumn As ModelColumn(Of String, String)
    Protected _GEBOVGART_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _GEBOVGART_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _GEBOVGART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _GEBOVGART_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _GÜLDATID_VALUEColumn As ModelColumn(Of String, String)
    Protected _GÜLDATID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _GÜLDATID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _GÜLDATID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _GÜLDATID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _KRZLBEHÖRDE_VALUEColumn As ModelColumn(Of String, String)
    Protected _KRZLBEHÖRDE_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _KRZLBEHÖRDE_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _KRZLBEHÖRDE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _KRZLBEHÖRDE_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _SID_VALUEColumn As ModelColumn(Of String, String)
    Protected _SID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _SID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _SID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _SID_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' WÄHSLLAND1 and WÄHSLLAND2 form a numbered pair, in the same way as GEBLAND1A and GEBLAND2A
    ''' in the stored columns.
    ''' </summary>
    Protected _WÄHSLLAND1_VALUEColumn As ModelColumn(Of String, String)
    Protected _WÄHSLLAND1_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _WÄHSLLAND1_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _WÄHSLLAND1_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _WÄHSLLAND1_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _WÄHSLLAND2_VALUEColumn As ModelColumn(Of String, String)
    Protected _WÄHSLLAND2_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _WÄHSLLAND2_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _WÄHSLLAND2_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _WÄHSLLAND2_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' ZDIFF closes the searchable group with the same five String handles as the other prefixes.
    ''' </summary>
    Protected _ZDIFF_VALUEColumn As ModelColumn(Of String, String)
    Protected _ZDIFF_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _ZDIFF_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ZDIFF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ZDIFF_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region

#End Region

  End Class

End Namespace
