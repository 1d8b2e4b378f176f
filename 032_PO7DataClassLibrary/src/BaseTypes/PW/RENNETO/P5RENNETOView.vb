' Declares a view type over one model, built on the ModelView base, with protected, typed column
' handles and the constructors that bind it. The handles fall into two sets: columns prefixed
' P5RENNETO_, and groups named by a prefix that share a fixed run of String suffixes. Each
' constructor forwards to a base constructor with the same view name, "P5RENNETO". A view is bound
' either to a P5RENNETOTable, which the document overload builds first, or to a parent row plus a
' ModelRelation.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.RENNETO

    Partial Public Class P5RENNETOView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' Columns of the view under the P5RENNETO_ prefix, in alphabetical order. Each handle
        ''' repeats the same type in both ModelColumn arguments, so the second argument must change
        ''' whenever the first does. Int16 is used for the narrow integer columns, Decimal for the
        ''' money-like amounts, Double for the KURS and RT_ figures, and Int64 only for the two
        ''' FAKTOR columns.
        ''' </summary>
        Protected _P5RENNETO_ANSICHTJ03KURZColumn As ModelColumn(Of Int16, Int16)
        Protected _P5RENNETO_AUSTEILKOSColumn As ModelColumn(Of Int16, Int16)
        Protected _P5RENNETO_AUSTEILVAKTEColumn As ModelColumn(Of Int16, Int16)
        ''' <summary>
        ''' Decimal columns such as this one keep exact decimal values. Retyping one to Double, as
        ''' the KURS columns are, would bring binary floating point rounding into any arithmetic on
        ''' it.
        ''' </summary>
        Protected _P5RENNETO_BANKSPESENColumn As ModelColumn(Of Decimal, Decimal)
        Protected _P5RENNETO_BEAZTColumn As ModelColumn(Of Decimal, Decimal)
        Protected _P5RENNETO_BEMERKUNGColumn As ModelColumn(Of String, String)
        Protected _P5RENNETO_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _P5RENNETO_BRUTTOAUFTColumn As ModelColumn(Of Int16, Int16)
        ''' <summary>
        ''' The identifiers DATUMÄN1 to DATUMÄN3, and USERÄN1 to USERÄN3 further down, contain the
        ''' letter Ä, which Visual Basic accepts in names. Derived classes reach these protected
        ''' fields by exact spelling, so the letter cannot be replaced with an ASCII form.
        ''' </summary>
        Protected _P5RENNETO_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Protected _P5RENNETO_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Protected _P5RENNETO_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Protected _P5RENNETO_DATUMZUColumn As ModelColumn(Of Date, Date)
        Protected _P5RENNETO_EWSLColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The two FAKTOR columns are the only Int64 handles in the class. The KURS columns that
        ''' follow carry the same NACH and VON suffixes but are typed Double.
        ''' </summary>
        Protected _P5RENNETO_FAKTORNACHEUROColumn As ModelColumn(Of Int64, Int64)
        Protected _P5RENNETO_FAKTORVONEUROColumn As ModelColumn(Of Int64, Int64)
        Protected _P5RENNETO_FWSLColumn As ModelColumn(Of String, String)
        Protected _P5RENNETO_ISDEAKTIVColumn As ModelColumn(Of Int16, Int16)
        Protected _P5RENNETO_ISMUSTERMASKEColumn As ModelColumn(Of Int16, Int16)
        Protected _P5RENNETO_KSLBETRAGColumn As ModelColumn(Of Decimal, Decimal)
        Protected _P5RENNETO_KURSNACHEUROColumn As ModelColumn(Of Double, Double)
        Protected _P5RENNETO_KURSVONEUROColumn As ModelColumn(Of Double, Double)
        Protected _P5RENNETO_LEISTARTColumn As ModelColumn(Of String, String)
        Protected _P5RENNETO_NICHTWBELASTENColumn As ModelColumn(Of Int16, Int16)
        Protected _P5RENNETO_PKEYColumn As ModelColumn(Of String, String)
        Protected _P5RENNETO_RGAUSGNRColumn As ModelColumn(Of String, String)
        Protected _P5RENNETO_RGDATUMColumn As ModelColumn(Of Date, Date)
        Protected _P5RENNETO_RGDATUMVORGColumn As ModelColumn(Of String, String)
        Protected _P5RENNETO_RGEINGNRColumn As ModelColumn(Of String, String)
        Protected _P5RENNETO_RT_ABRCDARTColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Within the P5RENNETO_ set, the RT_ columns are all Double except RT_ABRCDART, which is a
        ''' String.
        ''' </summary>
        Protected _P5RENNETO_RT_BEAGSColumn As ModelColumn(Of Double, Double)
        Protected _P5RENNETO_RT_EWBRUTTOSUMColumn As ModelColumn(Of Double, Double)
        Protected _P5RENNETO_RT_EWNETTOSUMColumn As ModelColumn(Of Double, Double)
        Protected _P5RENNETO_RT_EWUSTSUMColumn As ModelColumn(Of Double, Double)
        Protected _P5RENNETO_STATUSColumn As ModelColumn(Of String, String)
        Protected _P5RENNETO_STOBEZPKEYColumn As ModelColumn(Of String, String)
        Protected _P5RENNETO_STORNIERTColumn As ModelColumn(Of Int16, Int16)
        Protected _P5RENNETO_STORNOColumn As ModelColumn(Of Int16, Int16)
        Protected _P5RENNETO_STUNDENSATZColumn As ModelColumn(Of Decimal, Decimal)
        Protected _P5RENNETO_TAXKYColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' These String columns share the ÄN1, ÄN2, ÄN3 and ZU suffixes with the Date columns named
        ''' DATUM above.
        ''' </summary>
        Protected _P5RENNETO_USERÄN1Column As ModelColumn(Of String, String)
        Protected _P5RENNETO_USERÄN2Column As ModelColumn(Of String, String)
        Protected _P5RENNETO_USERÄN3Column As ModelColumn(Of String, String)
        Protected _P5RENNETO_USERZUColumn As ModelColumn(Of String, String)
        Protected _P5RENNETO_USTBETRColumn As ModelColumn(Of Int16, Int16)
        Protected _P5RENNETO_VAKTEColumn As ModelColumn(Of String, String)
        Protected _P5RENNETO_WBELASTENColumn As ModelColumn(Of Int16, Int16)
        Protected _P5RENNETO_WBELASTENDTColumn As ModelColumn(Of Date, Date)
        Protected _P5RENNETO_WBELASTETColumn As ModelColumn(Of Int16, Int16)
        Protected _P5RENNETO_WBELASTETDTColumn As ModelColumn(Of Date, Date)
        Protected _P5RENNETO_WBELBRUTTOColumn As ModelColumn(Of Decimal, Decimal)
        Protected _P5RENNETO_WBELMWSTColumn As ModelColumn(Of Decimal, Decimal)
        Protected _P5RENNETO_WBELNETTOColumn As ModelColumn(Of Decimal, Decimal)
        Protected _P5RENNETO_ZHLFAELLDTColumn As ModelColumn(Of Date, Date)
        Protected _P5RENNETO_ZHLLSTNRColumn As ModelColumn(Of String, String)
        Protected _P5RENNETO_ZHLVERANLColumn As ModelColumn(Of Int16, Int16)
        Protected _P5RENNETO_ZHLVERANLDTColumn As ModelColumn(Of Date, Date)
        ''' <summary>
        ''' From here on each group repeats one String suffix run in a fixed order: VALUE, VALUEDB,
        ''' VALUEFIC, VALUEINFOCONDPARAM, VALUEQMODE. A new group added in the same form should keep
        ''' that order and the String type.
        ''' </summary>
        Protected _ABRCD_VALUEColumn As ModelColumn(Of String, String)
        Protected _ABRCD_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ABRCD_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ABRCD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ABRCD_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ADRS_VALUEColumn As ModelColumn(Of String, String)
        Protected _ADRS_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ADRS_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ADRS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ADRS_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' BEAID carries an extra VALUE1 column after VALUE. Of the grouped prefixes, only this one
        ''' and the three UID groups further down have it.
        ''' </summary>
        Protected _BEAID_VALUEColumn As ModelColumn(Of String, String)
        Protected _BEAID_VALUE1Column As ModelColumn(Of String, String)
        Protected _BEAID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _BEAID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BEAID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BEAID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BEZDATSEG_VALUEColumn As ModelColumn(Of String, String)
        Protected _BEZDATSEG_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _BEZDATSEG_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BEZDATSEG_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BEZDATSEG_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BUTYP_VALUEColumn As ModelColumn(Of String, String)
        Protected _BUTYP_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _BUTYP_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BUTYP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BUTYP_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FOERDERAKTE_VALUEColumn As ModelColumn(Of String, String)
        Protected _FOERDERAKTE_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _FOERDERAKTE_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FOERDERAKTE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FOERDERAKTE_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _GEBONR_VALUEColumn As ModelColumn(Of String, String)
        Protected _GEBONR_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _GEBONR_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _GEBONR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _GEBONR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _KOSTENSTELLE_VALUEColumn As ModelColumn(Of String, String)
        Protected _KOSTENSTELLE_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _KOSTENSTELLE_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _KOSTENSTELLE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _KOSTENSTELLE_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The four RT_AKTE_ columns do not follow the suffix run. Each is a single String column
        ''' named directly.
        ''' </summary>
        Protected _RT_AKTE_ANMNRColumn As ModelColumn(Of String, String)
        Protected _RT_AKTE_LANDSLColumn As ModelColumn(Of String, String)
        Protected _RT_AKTE_STATUSTXColumn As ModelColumn(Of String, String)
        Protected _RT_AKTE_VGARTColumn As ModelColumn(Of String, String)
        Protected _UZ_VALUEColumn As ModelColumn(Of String, String)
        Protected _UZ_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _UZ_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _UZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _UZ_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' WBELASTENUID, WBELASTETUID and ZHLVERANLUID each include the extra VALUE1 column, so
        ''' each has six handles rather than five.
        ''' </summary>
        Protected _WBELASTENUID_VALUEColumn As ModelColumn(Of String, String)
        Protected _WBELASTENUID_VALUE1Column As ModelColumn(Of String, String)
        Protected _WBELASTENUID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _WBELASTENUID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _WBELASTENUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _WBELASTENUID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _WBELASTETUID_VALUEColumn As ModelColumn(Of String, String)
        Protected _WBELASTETUID_VALUE1Column As ModelColumn(Of String, String)
        Protected _WBELASTETUID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _WBELASTETUID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _WBELASTETUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _WBELASTETUID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _WBELSTSL_VALUEColumn As ModelColumn(Of String, String)
        Protected _WBELSTSL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _WBELSTSL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _WBELSTSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _WBELSTSL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ZHLART_VALUEColumn As ModelColumn(Of String, String)
        Protected _ZHLART_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ZHLART_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ZHLART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ZHLART_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ZHLVERANLUID_VALUEColumn As ModelColumn(Of String, String)
        Protected _ZHLVERANLUID_VALUE1Column As ModelColumn(Of String, String)
        Protected _ZHLVERANLUID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ZHLVERANLUID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ZHLVERANLUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ZHLVERANLUID_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' This document overload only wraps the document in a table and delegates. A view built
        ''' this way therefore ends up in the same base state as one built from that table directly.
        ''' </summary>
        Public Sub New(document As P5RENNETODocument)
            ' Each call builds a new P5RENNETOTable from the document. Two views created from the
            ' same document therefore hold different table instances. Me.New must stay the first
            ' statement in this constructor.
            Me.New(New P5RENNETOView.P5RENNETOTable(document))
        End Sub
        ''' <summary>
        ''' The table is handed to the base unchanged. Whoever calls this overload keeps their
        ''' reference to the table, so one table can back several views.
        ''' </summary>
        Public Sub New(mt As P5RENNETOView.P5RENNETOTable)
            ' All three base calls pass the same view name, "P5RENNETO". Renaming it in one
            ' constructor without the others would give views of one class different names
            ' depending on how they were built.
            MyBase.New("P5RENNETO", mt)
        End Sub

        ''' <summary>
        ''' This overload binds the view to a parent row view through the given relation. It does
        ''' not build a table of its own.
        ''' </summary>
        Public Sub New(parentRow As P5RENNETOView.P5RENNETORowView, relation As ModelRelation)
            MyBase.New("P5RENNETO", parentRow, relation)
        End Sub

        ''' <summary>
        ''' This overload mirrors the one above, but takes the table's row type instead of a row
        ''' view. Both forward identical arguments, so the overload is chosen by the declared type
        ''' of parentRow. A bare Nothing literal for parentRow fits both signatures, and Visual
        ''' Basic reports the call as ambiguous.
        ''' </summary>
        Public Sub New(parentRow As P5RENNETOView.P5RENNETOTable.P5RENNETORow, relation As ModelRelation)
            ' The row reaches the base constructor with the same name and relation as in the row
            ' view overload. Only the parent's type differs between the two paths.
            MyBase.New("P5RENNETO", parentRow, relation)
        End Sub
    End Class
End Namespace
