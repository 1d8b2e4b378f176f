' Exposes the columns of an FRST model view as typed, read-only properties and binds the view to
' its own row wrapper class. Each property getter returns a backing field whose name is the
' property name with a leading underscore. The class extends ModelView and overrides NewRow and
' RowType as a pair: NewRow wraps each inner FRSTView.FRSTTable.FRSTRow in an FRSTRowView tied to
' this view, and RowType reports that same wrapper class. The two overrides must be kept in
' agreement whenever the row wrapper is changed.
Imports ObroFen.Data.Generic

Imports System.Runtime.CompilerServices
Imports Lib04
Imports StringHlp
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes.P6.FRST
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.FRST
Partial Public Class FRSTView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Every column getter in this class has the same shape. It returns the stored field as it is,
    ''' with no lazy creation and no null check, so a field that has not been assigned comes back to
    ''' the caller as Nothing. The properties are ReadOnly, so code outside the class cannot swap in
    ''' a different column object. Callers can still use whatever members ModelColumn itself offers
    ''' on the returned object.
    ''' </summary>
    Public ReadOnly Property FRST_AMTAZColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_AMTAZColumn
        End Get
    End Property

    ''' <summary>
    ''' Both generic arguments of ModelColumn name the same type on every column here. String,
    ''' String means the column is bound to String in both type parameters, so code reading or
    ''' writing through this accessor works with String values.
    ''' </summary>
    Public ReadOnly Property FRST_BELBETRColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_BELBETRColumn
        End Get
    End Property

    ''' <summary>
    ''' This is the first Integer column. The generic arguments are what consumers compile against.
    ''' Changing Integer to another type here changes the value type seen by every caller that
    ''' reaches the column through this property, and each of those callers would need to be
    ''' recompiled.
    ''' </summary>
    Public ReadOnly Property FRST_BETEKEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _FRST_BETEKEColumn
        End Get
    End Property

    ''' <summary>
    ''' FRST_BEZPRSColumn and FRST_BEZPRSIZColumn share a stem, and one has an IZ suffix. The same
    ''' stem-plus-IZ pairing recurs with FRST_EMPFNAMEPOST and FRST_GEG. Nothing in this class
    ''' couples the members of such a pair, so each column is read and assigned independently.
    ''' </summary>
    Public ReadOnly Property FRST_BEZPRSColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_BEZPRSColumn
        End Get
    End Property

    Public ReadOnly Property FRST_BEZPRSIZColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_BEZPRSIZColumn
        End Get
    End Property

    ''' <summary>
    ''' FRST_DATUMÄN1Column to FRST_DATUMÄN3Column form a numbered run of Date columns. Ä is a valid
    ''' Visual Basic identifier character. Renaming these properties to an ASCII spelling would
    ''' break every caller bound to the current names.
    ''' </summary>
    Public ReadOnly Property FRST_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Get
            Return _FRST_DATUMÄN1Column
        End Get
    End Property

    Public ReadOnly Property FRST_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Get
            Return _FRST_DATUMÄN2Column
        End Get
    End Property

    Public ReadOnly Property FRST_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Get
            Return _FRST_DATUMÄN3Column
        End Get
    End Property

    ''' <summary>
    ''' The FRST_DATUMPRF, PRF2 and PRF3 Date columns are numbered like the FRST_USERPRF, USERPRF2
    ''' and USERPRF3 String columns further down. This class does not link the two sets. Any
    ''' correspondence between them must be kept by the code that fills and reads them.
    ''' </summary>
    Public ReadOnly Property FRST_DATUMPRFColumn As ModelColumn(Of Date, Date)
        Get
            Return _FRST_DATUMPRFColumn
        End Get
    End Property

    Public ReadOnly Property FRST_DATUMPRF2Column As ModelColumn(Of Date, Date)
        Get
            Return _FRST_DATUMPRF2Column
        End Get
    End Property

    Public ReadOnly Property FRST_DATUMPRF3Column As ModelColumn(Of Date, Date)
        Get
            Return _FRST_DATUMPRF3Column
        End Get
    End Property

    Public ReadOnly Property FRST_DATUMZUColumn As ModelColumn(Of Date, Date)
        Get
            Return _FRST_DATUMZUColumn
        End Get
    End Property

    Public ReadOnly Property FRST_EMPFNAMEPOSTColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_EMPFNAMEPOSTColumn
        End Get
    End Property

    Public ReadOnly Property FRST_EMPFNAMEPOSTIZColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_EMPFNAMEPOSTIZColumn
        End Get
    End Property

    ''' <summary>
    ''' FRST_ERLDATColumn is a Date column followed by FRST_ERLUIDColumn, a String column with the
    ''' same leading stem. FRST_STRDAT and FRST_STRUID below repeat that Date-then-String
    ''' arrangement. Here these are still independent accessors with no shared logic.
    ''' </summary>
    Public ReadOnly Property FRST_ERLDATColumn As ModelColumn(Of Date, Date)
        Get
            Return _FRST_ERLDATColumn
        End Get
    End Property

    Public ReadOnly Property FRST_ERLUIDColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_ERLUIDColumn
        End Get
    End Property

    ''' <summary>
    ''' FRST_FRSTMEMOColumn is typed as String like the other text-bearing columns. The accessor
    ''' applies no length or content limit, so any constraint on the stored text has to come from
    ''' the column object or its data source.
    ''' </summary>
    Public ReadOnly Property FRST_FRSTMEMOColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_FRSTMEMOColumn
        End Get
    End Property

    Public ReadOnly Property FRST_GEBZHLColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _FRST_GEBZHLColumn
        End Get
    End Property

    Public ReadOnly Property FRST_GEGIZColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_GEGIZColumn
        End Get
    End Property

    Public ReadOnly Property FRST_GEGNAMEColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_GEGNAMEColumn
        End Get
    End Property

    Public ReadOnly Property FRST_KWColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _FRST_KWColumn
        End Get
    End Property

    Public ReadOnly Property FRST_LANDSLColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_LANDSLColumn
        End Get
    End Property

    ''' <summary>
    ''' FRST_PKEYColumn is exposed exactly like every other String column. These accessors give it
    ''' no special treatment, so nothing here enforces uniqueness, presence or immutability for its
    ''' values.
    ''' </summary>
    Public ReadOnly Property FRST_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_PKEYColumn
        End Get
    End Property

    Public ReadOnly Property FRST_POSTEINColumn As ModelColumn(Of Date, Date)
        Get
            Return _FRST_POSTEINColumn
        End Get
    End Property

    Public ReadOnly Property FRST_PRIOColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_PRIOColumn
        End Get
    End Property

    ''' <summary>
    ''' FRST_SERDAY, SERIE, SERKEINFEIERTAG, SERMON and SERWDY are all Integer columns sharing the
    ''' FRST_SER prefix. Because they are plain Integer accessors, any meaning given to particular
    ''' numeric values lives outside these getters.
    ''' </summary>
    Public ReadOnly Property FRST_SERDAYColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _FRST_SERDAYColumn
        End Get
    End Property

    Public ReadOnly Property FRST_SERIEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _FRST_SERIEColumn
        End Get
    End Property

    Public ReadOnly Property FRST_SERKEINFEIERTAGColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _FRST_SERKEINFEIERTAGColumn
        End Get
    End Property

    Public ReadOnly Property FRST_SERMONColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _FRST_SERMONColumn
        End Get
    End Property

    Public ReadOnly Property FRST_SERWDYColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _FRST_SERWDYColumn
        End Get
    End Property

    Public ReadOnly Property FRST_STIWOColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_STIWOColumn
        End Get
    End Property

    ''' <summary>
    ''' FRST_STIWO2Column is the numbered sibling of FRST_STIWOColumn. Both are String columns with
    ''' identical getters, so a caller choosing between them picks purely by property name.
    ''' </summary>
    Public ReadOnly Property FRST_STIWO2Column As ModelColumn(Of String, String)
        Get
            Return _FRST_STIWO2Column
        End Get
    End Property

    Public ReadOnly Property FRST_STRANMColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_STRANMColumn
        End Get
    End Property

    Public ReadOnly Property FRST_STRDATColumn As ModelColumn(Of Date, Date)
        Get
            Return _FRST_STRDATColumn
        End Get
    End Property

    Public ReadOnly Property FRST_STRUIDColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_STRUIDColumn
        End Get
    End Property

    ''' <summary>
    ''' FRST_TERBISColumn and FRST_TERMINColumn are both Date columns. No ordering between their
    ''' values is checked here, so a later value in one and an earlier value in the other are both
    ''' accepted by these accessors.
    ''' </summary>
    Public ReadOnly Property FRST_TERBISColumn As ModelColumn(Of Date, Date)
        Get
            Return _FRST_TERBISColumn
        End Get
    End Property

    Public ReadOnly Property FRST_TERMINColumn As ModelColumn(Of Date, Date)
        Get
            Return _FRST_TERMINColumn
        End Get
    End Property

    Public ReadOnly Property FRST_TERTXTColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_TERTXTColumn
        End Get
    End Property

    Public ReadOnly Property FRST_UNIFLDColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_UNIFLDColumn
        End Get
    End Property

    ''' <summary>
    ''' FRST_USERÄN1 to FRST_USERÄN3 are String columns numbered in parallel with the FRST_DATUMÄN1
    ''' to 3 Date columns above. Their identifiers contain Ä in the same way, and renaming them
    ''' carries the same caller impact.
    ''' </summary>
    Public ReadOnly Property FRST_USERÄN1Column As ModelColumn(Of String, String)
        Get
            Return _FRST_USERÄN1Column
        End Get
    End Property

    Public ReadOnly Property FRST_USERÄN2Column As ModelColumn(Of String, String)
        Get
            Return _FRST_USERÄN2Column
        End Get
    End Property

    Public ReadOnly Property FRST_USERÄN3Column As ModelColumn(Of String, String)
        Get
            Return _FRST_USERÄN3Column
        End Get
    End Property

    Public ReadOnly Property FRST_USERPRFColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_USERPRFColumn
        End Get
    End Property

    Public ReadOnly Property FRST_USERPRF2Column As ModelColumn(Of String, String)
        Get
            Return _FRST_USERPRF2Column
        End Get
    End Property

    Public ReadOnly Property FRST_USERPRF3Column As ModelColumn(Of String, String)
        Get
            Return _FRST_USERPRF3Column
        End Get
    End Property

    Public ReadOnly Property FRST_USERZUColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_USERZUColumn
        End Get
    End Property

    Public ReadOnly Property FRST_VNREColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_VNREColumn
        End Get
    End Property

    Public ReadOnly Property FRST_WEIVONColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_WEIVONColumn
        End Get
    End Property

    ''' <summary>
    ''' FRST_ZTAUFWColumn is the last column with the FRST_ prefix. After it the view switches to
    ''' columns named by stem and suffix instead.
    ''' </summary>
    Public ReadOnly Property FRST_ZTAUFWColumn As ModelColumn(Of String, String)
        Get
            Return _FRST_ZTAUFWColumn
        End Get
    End Property

    ''' <summary>
    ''' From here on, each column group is built from one stem plus a fixed set of suffixes. VALUE,
    ''' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE appear for every stem, and some stems
    ''' add numbered VALUE1, VALUE2 and onward. Every column in these groups is String except
    ''' FRINST_VALUE4. Adding a stem means adding one backing field and one getter per suffix,
    ''' following this pattern.
    ''' </summary>
    Public ReadOnly Property AMTAZID_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZID_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZID_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property AMTAZID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _AMTAZID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' ANLASS carries only the five shared suffixes and has no numbered extras, matching AMTAZID
    ''' above.
    ''' </summary>
    Public ReadOnly Property ANLASS_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _ANLASS_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ANLASS_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _ANLASS_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property ANLASS_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _ANLASS_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ANLASS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _ANLASS_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ANLASS_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _ANLASS_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property BEZPRSID_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BEZPRSID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property BEZPRSID_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BEZPRSID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property BEZPRSID_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BEZPRSID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property BEZPRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BEZPRSID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BEZPRSID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BEZPRSID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' BEZPRSNR adds a VALUE1 column that BEZPRSID lacks. EMPFNAMEPOSTNR and GEGNR likewise add
    ''' VALUE1 where EMPFNAMEPOSTID and GEGID do not. Code that walks the suffixes of a stem cannot
    ''' assume the ID and NR groups have the same members.
    ''' </summary>
    Public ReadOnly Property BEZPRSNR_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BEZPRSNR_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property BEZPRSNR_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _BEZPRSNR_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property BEZPRSNR_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BEZPRSNR_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property BEZPRSNR_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BEZPRSNR_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property BEZPRSNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BEZPRSNR_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BEZPRSNR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BEZPRSNR_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' C01FELD adds VALUE1 and VALUE2 to the shared suffixes. C01FELD2, which follows, has exactly
    ''' the same set, so the two groups can be handled in parallel.
    ''' </summary>
    Public ReadOnly Property C01FELD_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _C01FELD_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property C01FELD_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _C01FELD_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property C01FELD_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _C01FELD_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property C01FELD_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _C01FELD_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property C01FELD_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _C01FELD_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property C01FELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _C01FELD_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property C01FELD_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _C01FELD_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property C01FELD2_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _C01FELD2_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property C01FELD2_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _C01FELD2_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property C01FELD2_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _C01FELD2_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property C01FELD2_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _C01FELD2_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property C01FELD2_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _C01FELD2_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property C01FELD2_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _C01FELD2_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property C01FELD2_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _C01FELD2_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' EMPFNAMEPOSTID has only the shared suffixes, like the other ID stems apart from ETID.
    ''' </summary>
    Public ReadOnly Property EMPFNAMEPOSTID_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _EMPFNAMEPOSTID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property EMPFNAMEPOSTID_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _EMPFNAMEPOSTID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property EMPFNAMEPOSTID_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _EMPFNAMEPOSTID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property EMPFNAMEPOSTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _EMPFNAMEPOSTID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property EMPFNAMEPOSTID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _EMPFNAMEPOSTID_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property EMPFNAMEPOSTNR_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _EMPFNAMEPOSTNR_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property EMPFNAMEPOSTNR_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _EMPFNAMEPOSTNR_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property EMPFNAMEPOSTNR_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _EMPFNAMEPOSTNR_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property EMPFNAMEPOSTNR_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _EMPFNAMEPOSTNR_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property EMPFNAMEPOSTNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _EMPFNAMEPOSTNR_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property EMPFNAMEPOSTNR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _EMPFNAMEPOSTNR_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' ETID is the one ID stem here that also has a VALUE1 column.
    ''' </summary>
    Public ReadOnly Property ETID_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _ETID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ETID_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _ETID_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property ETID_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _ETID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property ETID_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _ETID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ETID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _ETID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ETID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _ETID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' FRINST has the longest numbered run in the class, VALUE1 through VALUE5, placed before its
    ''' shared suffixes.
    ''' </summary>
    Public ReadOnly Property FRINST_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _FRINST_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property FRINST_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _FRINST_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property FRINST_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _FRINST_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property FRINST_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _FRINST_VALUE3Column
        End Get
    End Property

    ''' <summary>
    ''' FRINST_VALUE4Column is the only column in the class typed as Double. Code that handles the
    ''' FRINST numbered columns as strings, or loops over them expecting one type, must treat this
    ''' one separately.
    ''' </summary>
    Public ReadOnly Property FRINST_VALUE4Column As ModelColumn(Of Double, Double)
        Get
            Return _FRINST_VALUE4Column
        End Get
    End Property

    Public ReadOnly Property FRINST_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return _FRINST_VALUE5Column
        End Get
    End Property

    Public ReadOnly Property FRINST_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _FRINST_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property FRINST_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _FRINST_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property FRINST_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _FRINST_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property FRINST_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _FRINST_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property GEGID_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _GEGID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property GEGID_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _GEGID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property GEGID_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _GEGID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property GEGID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _GEGID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property GEGID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _GEGID_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property GEGNR_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _GEGNR_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property GEGNR_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _GEGNR_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property GEGNR_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _GEGNR_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property GEGNR_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _GEGNR_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property GEGNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _GEGNR_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property GEGNR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _GEGNR_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' HINWEIS has only the five shared suffixes and no numbered columns.
    ''' </summary>
    Public ReadOnly Property HINWEIS_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _HINWEIS_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property HINWEIS_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _HINWEIS_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property HINWEIS_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _HINWEIS_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property HINWEIS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _HINWEIS_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property HINWEIS_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _HINWEIS_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' TERSTA adds a single VALUE1 column, while TERTYP below has none.
    ''' </summary>
    Public ReadOnly Property TERSTA_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _TERSTA_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property TERSTA_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _TERSTA_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property TERSTA_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _TERSTA_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property TERSTA_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _TERSTA_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property TERSTA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _TERSTA_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property TERSTA_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _TERSTA_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property TERTYP_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _TERTYP_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property TERTYP_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _TERTYP_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property TERTYP_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _TERTYP_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property TERTYP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _TERTYP_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property TERTYP_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _TERTYP_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' UZ adds VALUE1 to VALUE3 before its shared suffixes. It is the second-longest numbered run,
    ''' after FRINST.
    ''' </summary>
    Public ReadOnly Property UZ_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property UZ_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property UZ_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property UZ_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property UZ_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property UZ_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property UZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' UZ_VALUEQMODEColumn is the last column accessor. The row-handling overrides that follow do
    ''' not depend on any of the column properties.
    ''' </summary>
    Public ReadOnly Property UZ_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Turns a generic inner row into this view's row wrapper. CType narrows the inner row to the
    ''' nested FRSTView.FRSTTable.FRSTRow class. A row of any unrelated class therefore throws
    ''' InvalidCastException before a wrapper is built, while Nothing passes through the cast
    ''' unchanged and reaches the FRSTRowView constructor. Passing Me gives each wrapper a reference
    ''' back to this particular view instance.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        ' A new FRSTRowView is created on each call, and this method keeps no record of earlier
        ' wrappers. Calling it twice for the same inner row yields two distinct wrapper objects.
        Return New FRSTRowView(Me, CType(innerRow, FRSTView.FRSTTable.FRSTRow))
    End Function

    ''' <summary>
    ''' RowType names the same class that NewRow constructs. If NewRow is changed to build a
    ''' different wrapper, this property must change with it. Otherwise the type reported through
    ''' ModelView would no longer match the row objects the view produces.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            ' GetType(FRSTRowView) is fixed at compile time, so this returns the same Type object
            ' on every call without looking at any row.
            Return GetType(FRSTRowView)
        End Get
    End Property

End Class
End Namespace
