' Exposes the VGAR columns as a ModelView. It keeps one protected, typed ModelColumn field per
' column: 24 fields with the VGAR_ prefix, plus 21 families of string columns, each grouped under
' its own stem. The four constructors differ only in where the rows come from. They can come from
' a VGARDocument, which is first wrapped in a new VGARTable, or from an existing VGARTable. They
' can also come from a parent row plus a ModelRelation, in which case the view covers the rows
' reached from that parent. Every constructor ends in a ModelView base constructor with the same
' "VGAR" name, so that literal has to stay in step across all four.
Option Explicit On
Imports System
Imports PO7DataClassLibrary.BaseTypes.P6
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data

Namespace BaseTypes.P6.VGAR

    Partial Public Class VGARView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' The 24 fields from here through _VGAR_VERPROBUNGAJColumn carry the VGAR_ prefix, and
        ''' each ModelColumn takes the same type for both type arguments: Int32 for six, DateTime
        ''' for four and String for the other fourteen. None of the fields in this class has an
        ''' initializer. By Visual Basic rules each one holds Nothing until it is assigned, so
        ''' reading one before assignment yields Nothing rather than a column.
        ''' </summary>
        Protected _VGAR_AKTSTBLATTDLGColumn As ModelColumn(Of Int32, Int32)
        Protected _VGAR_AKTYOPTVARTColumn As ModelColumn(Of Int32, Int32)
        Protected _VGAR_ANSCHLTXVWColumn As ModelColumn(Of String, String)
        Protected _VGAR_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The DATUMÄN fields numbered 1 to 3 plus DATUMZU are the only DateTime columns. The
        ''' USERÄN1 to USERÄN3 and USERZU string fields below follow the same 1/2/3/ZU numbering,
        ''' one field per date field.
        ''' </summary>
        Protected _VGAR_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
        Protected _VGAR_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
        Protected _VGAR_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
        Protected _VGAR_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
        ''' <summary>
        ''' _VGAR_FOBRDLGColumn, _VGAR_AKTSTBLATTDLGColumn and _VGAR_PAVISBLATTDLGColumn are Int32
        ''' fields. They share their stems with the FOBR_, AKTSTBLATT_ and PAVISBLATT_ string
        ''' families further down, so renaming one stem leaves the matching name on the other side
        ''' unchanged.
        ''' </summary>
        Protected _VGAR_FOBRDLGColumn As ModelColumn(Of Int32, Int32)
        Protected _VGAR_PAVISBLATTDLGColumn As ModelColumn(Of Int32, Int32)
        Protected _VGAR_PKEYColumn As ModelColumn(Of String, String)
        Protected _VGAR_RABATTGRUColumn As ModelColumn(Of String, String)
        Protected _VGAR_SORTGRUColumn As ModelColumn(Of String, String)
        Protected _VGAR_SSTVERKNColumn As ModelColumn(Of String, String)
        Protected _VGAR_SSTWENNNURDATUMColumn As ModelColumn(Of Int32, Int32)
        Protected _VGAR_TEXTERMColumn As ModelColumn(Of String, String)
        Protected _VGAR_USERÄN1Column As ModelColumn(Of String, String)
        Protected _VGAR_USERÄN2Column As ModelColumn(Of String, String)
        Protected _VGAR_USERÄN3Column As ModelColumn(Of String, String)
        Protected _VGAR_USERZUColumn As ModelColumn(Of String, String)
        Protected _VGAR_UZPRÄFIXColumn As ModelColumn(Of String, String)
        Protected _VGAR_UZSUFFIXColumn As ModelColumn(Of String, String)
        Protected _VGAR_UZSUFFIXLDColumn As ModelColumn(Of String, String)
        Protected _VGAR_VERPROBUNGAJColumn As ModelColumn(Of Int32, Int32)
        ''' <summary>
        ''' From here to the end of the field list every column is ModelColumn(Of String, String),
        ''' grouped by a stem such as AKTSTBLATT. Each of the 21 stems carries the same five
        ''' suffixes: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, in that order. A
        ''' new stem therefore takes five fields to match the pattern.
        ''' </summary>
        Protected _AKTSTBLATT_VALUEColumn As ModelColumn(Of String, String)
        Protected _AKTSTBLATT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _AKTSTBLATT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _AKTSTBLATT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _AKTSTBLATT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _AKTYGRU_VALUEColumn As ModelColumn(Of String, String)
        Protected _AKTYGRU_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _AKTYGRU_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _AKTYGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _AKTYGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ANSCHLPRG_VALUEColumn As ModelColumn(Of String, String)
        Protected _ANSCHLPRG_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ANSCHLPRG_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ANSCHLPRG_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ANSCHLPRG_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ANSCHLUAKT_VALUEColumn As ModelColumn(Of String, String)
        Protected _ANSCHLUAKT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ANSCHLUAKT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ANSCHLUAKT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ANSCHLUAKT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _AUSLFAKT_VALUEColumn As ModelColumn(Of String, String)
        Protected _AUSLFAKT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _AUSLFAKT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _AUSLFAKT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _AUSLFAKT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _AUSWGR_VALUEColumn As ModelColumn(Of String, String)
        Protected _AUSWGR_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _AUSWGR_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _AUSWGR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _AUSWGR_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' BETERM adds numbered fields VALUE1 to VALUE4 between VALUE and VALUEDB. DENNEVGART (1 to
        ''' 3), LANDSL (1 to 2), PAERZGRU (1 to 8) and PAVISVGART (1 to 3) do the same with their
        ''' own counts. The remaining 16 stems have no numbered fields.
        ''' </summary>
        Protected _BETERM_VALUEColumn As ModelColumn(Of String, String)
        Protected _BETERM_VALUE1Column As ModelColumn(Of String, String)
        Protected _BETERM_VALUE2Column As ModelColumn(Of String, String)
        Protected _BETERM_VALUE3Column As ModelColumn(Of String, String)
        Protected _BETERM_VALUE4Column As ModelColumn(Of String, String)
        Protected _BETERM_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _BETERM_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BETERM_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BETERM_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DATEVKOSTST_VALUEColumn As ModelColumn(Of String, String)
        Protected _DATEVKOSTST_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _DATEVKOSTST_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DATEVKOSTST_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DATEVKOSTST_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DENNEVGART_VALUEColumn As ModelColumn(Of String, String)
        Protected _DENNEVGART_VALUE1Column As ModelColumn(Of String, String)
        Protected _DENNEVGART_VALUE2Column As ModelColumn(Of String, String)
        Protected _DENNEVGART_VALUE3Column As ModelColumn(Of String, String)
        Protected _DENNEVGART_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _DENNEVGART_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DENNEVGART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DENNEVGART_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FOBR_VALUEColumn As ModelColumn(Of String, String)
        Protected _FOBR_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _FOBR_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FOBR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FOBR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _GRAFIKPRALGO_VALUEColumn As ModelColumn(Of String, String)
        Protected _GRAFIKPRALGO_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _GRAFIKPRALGO_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _GRAFIKPRALGO_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _GRAFIKPRALGO_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LANDSL_VALUEColumn As ModelColumn(Of String, String)
        Protected _LANDSL_VALUE1Column As ModelColumn(Of String, String)
        Protected _LANDSL_VALUE2Column As ModelColumn(Of String, String)
        Protected _LANDSL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _LANDSL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LANDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LANDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' PAERZGRU has the most fields of any stem, 13 in all: VALUE, VALUE1 through VALUE8, and
        ''' the four suffixed ones.
        ''' </summary>
        Protected _PAERZGRU_VALUEColumn As ModelColumn(Of String, String)
        Protected _PAERZGRU_VALUE1Column As ModelColumn(Of String, String)
        Protected _PAERZGRU_VALUE2Column As ModelColumn(Of String, String)
        Protected _PAERZGRU_VALUE3Column As ModelColumn(Of String, String)
        Protected _PAERZGRU_VALUE4Column As ModelColumn(Of String, String)
        Protected _PAERZGRU_VALUE5Column As ModelColumn(Of String, String)
        Protected _PAERZGRU_VALUE6Column As ModelColumn(Of String, String)
        Protected _PAERZGRU_VALUE7Column As ModelColumn(Of String, String)
        Protected _PAERZGRU_VALUE8Column As ModelColumn(Of String, String)
        Protected _PAERZGRU_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _PAERZGRU_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PAERZGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PAERZGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PAVISBLATT_VALUEColumn As ModelColumn(Of String, String)
        Protected _PAVISBLATT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _PAVISBLATT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PAVISBLATT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PAVISBLATT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PAVISVGART_VALUEColumn As ModelColumn(Of String, String)
        Protected _PAVISVGART_VALUE1Column As ModelColumn(Of String, String)
        Protected _PAVISVGART_VALUE2Column As ModelColumn(Of String, String)
        Protected _PAVISVGART_VALUE3Column As ModelColumn(Of String, String)
        Protected _PAVISVGART_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _PAVISVGART_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PAVISVGART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PAVISVGART_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Visual Basic identifiers accept letters such as Ü and Ä, so names like this one and
        ''' ÜBERGKLA below compile as written. Spelling them with plain letters instead would make
        ''' them different identifiers from the ones used here.
        ''' </summary>
        Protected _PRÜFALGO_VALUEColumn As ModelColumn(Of String, String)
        Protected _PRÜFALGO_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _PRÜFALGO_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PRÜFALGO_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PRÜFALGO_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _REZIGRU_VALUEColumn As ModelColumn(Of String, String)
        Protected _REZIGRU_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _REZIGRU_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _REZIGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _REZIGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _STAASWGRU_VALUEColumn As ModelColumn(Of String, String)
        Protected _STAASWGRU_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _STAASWGRU_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _STAASWGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _STAASWGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _TAXERM_VALUEColumn As ModelColumn(Of String, String)
        Protected _TAXERM_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _TAXERM_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _TAXERM_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _TAXERM_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _UAKTGRU_VALUEColumn As ModelColumn(Of String, String)
        Protected _UAKTGRU_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _UAKTGRU_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _UAKTGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _UAKTGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ÜBERGKLA_VALUEColumn As ModelColumn(Of String, String)
        Protected _ÜBERGKLA_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ÜBERGKLA_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ÜBERGKLA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ÜBERGKLA_VALUEQMODEColumn As ModelColumn(Of String, String)


        ''' <summary>
        ''' Builds a fresh VGARTable over the given document and passes it to the VGARTable
        ''' overload. Each view made this way therefore gets a table instance created for it in this
        ''' call.
        ''' </summary>
        Sub New(document As VGARDocument)
            ' Me.New has to be the first statement in a Visual Basic constructor, which is why the
            ' table is created inline as the argument rather than in an earlier statement.
            Me.New(New VGARTable(document))
        End Sub

        ''' <summary>
        ''' Binds the view to an existing table under the name "VGAR". Two views made from the same
        ''' VGARTable object both receive that one object.
        ''' </summary>
        Sub New(mt As VGARTable)
            MyBase.New("VGAR", mt)
        End Sub

        ''' <summary>
        ''' Builds a view of the rows tied to parentRow through relation. The parent is itself a
        ''' VGARRowView, so the relation runs from a VGAR row to VGAR rows. The name passed is again
        ''' "VGAR", matching the other overloads.
        ''' </summary>
        Sub New(parentRow As VGARRowView, relation As ModelRelation)
            MyBase.New("VGAR", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Works like the VGARRowView overload but takes the table's nested VGARRow type as the
        ''' parent. Both overloads forward the "VGAR" name, the parent row and the relation
        ''' unchanged to ModelView. The declared type of parentRow decides which of the two
        ''' overloads a call binds to.
        ''' </summary>
        Sub New(parentRow As VGARTable.VGARRow, relation As ModelRelation)
            MyBase.New("VGAR", parentRow, relation)
        End Sub



    End Class

End Namespace
