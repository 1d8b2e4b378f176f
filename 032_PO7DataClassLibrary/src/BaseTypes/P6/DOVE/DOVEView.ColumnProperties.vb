Namespace BaseTypes.P6.DOVE
Partial Public Class DOVEView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Table Columns"


    ''' <summary>
    ''' Column object for column DOVE_AMTAZ
    ''' </summary>
    Public ReadOnly Property DOVE_AMTAZColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Every property in this region only returns its backing field. Because the properties
            ' are ReadOnly, callers can use a column object but cannot replace it; a different
            ' column object can only be stored by assigning the underscore field inside the class.
            Return Me._DOVE_AMTAZColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_AMTAZID
    ''' </summary>
    Public ReadOnly Property DOVE_AMTAZIDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' DOVE_AMTAZ and DOVE_AMTAZID are separate String columns. Since they share a type,
            ' the compiler cannot catch one being passed where the other is meant.
            Return Me._DOVE_AMTAZIDColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_ANSICHTSTEUER
    ''' </summary>
    Public ReadOnly Property DOVE_ANSICHTSTEUERColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            ' DOVE_ANSICHTSTEUER and DOVE_ANSICHTT11 are Integer columns, a signed 32-bit range
            ' from -2,147,483,648 to 2,147,483,647. Widening to Long or narrowing to Short changes
            ' the property type for every caller.
            Return Me._DOVE_ANSICHTSTEUERColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_ANSICHTT11
    ''' </summary>
    Public ReadOnly Property DOVE_ANSICHTT11Column() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return Me._DOVE_ANSICHTT11Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_ANZTXTAUFZ
    ''' </summary>
    Public ReadOnly Property DOVE_ANZTXTAUFZColumn() As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
        Get
            ' DOVE_ANZTXTAUFZ and DOVE_ANZTXTSEITE are the only Double columns in this view.
            ' Testing their values with = can fail on fractional results, because in binary
            ' floating point 0.1 + 0.2 is not exactly 0.3.
            Return Me._DOVE_ANZTXTAUFZColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_ANZTXTSEITE
    ''' </summary>
    Public ReadOnly Property DOVE_ANZTXTSEITEColumn() As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
        Get
            ' Converting a Double from this column with CInt rounds half to even: CInt(2.5) gives
            ' 2 and CInt(3.5) gives 4. Use Math.Floor or Math.Ceiling when whole pages or counts
            ' must always round one way.
            Return Me._DOVE_ANZTXTSEITEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_BEZEICHNUNG
    ''' </summary>
    Public ReadOnly Property DOVE_BEZEICHNUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_BEZEICHNUNGColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_CONTAINER
    ''' </summary>
    Public ReadOnly Property DOVE_CONTAINERColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_CONTAINERColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_DATUMÄN1
    ''' </summary>
    Public ReadOnly Property DOVE_DATUMÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            ' Identifiers containing Ä are valid Visual Basic names. The source file must be saved
            ' in an encoding that keeps that character, such as UTF-8; otherwise the name no
            ' longer matches its field or its callers. Spelling it as AE produces a different
            ' identifier.
            Return Me._DOVE_DATUMÄN1Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_DATUMÄN2
    ''' </summary>
    Public ReadOnly Property DOVE_DATUMÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            ' DOVE_DATUMÄN1 to DOVE_DATUMÄN3 are a numbered series. The EDITDATÄN, EDITUSRÄN and
            ' USERÄN columns use the same suffixes 1 to 3, so code that walks one series by suffix
            ' should be kept in step with the others.
            Return Me._DOVE_DATUMÄN2Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_DATUMÄN3
    ''' </summary>
    Public ReadOnly Property DOVE_DATUMÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return Me._DOVE_DATUMÄN3Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_DATUMUEBTRA
    ''' </summary>
    Public ReadOnly Property DOVE_DATUMUEBTRAColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            ' DOVE_DATUMUEBTRA (Date) has a matching String column, DOVE_USERUEBTRA, with the same
            ' suffix.
            Return Me._DOVE_DATUMUEBTRAColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_DATUMZU
    ''' </summary>
    Public ReadOnly Property DOVE_DATUMZUColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            ' DOVE_DATUMZU (Date) has the same suffix as DOVE_EDITDATZU, DOVE_EDITUSRZU,
            ' DOVE_TXTDATUMZU and DOVE_USERZU. Of these, the DAT columns are Date and the USR/USER
            ' columns are String.
            Return Me._DOVE_DATUMZUColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_DLGWOFL
    ''' </summary>
    Public ReadOnly Property DOVE_DLGWOFLColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            ' DOVE_DLGWOFL is held as Integer, not Boolean, so any 32-bit value can be read from
            ' it, not only two states. Code that treats it as a flag has to decide how to handle
            ' values other than 0 and 1.
            Return Me._DOVE_DLGWOFLColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_DOMEDAT
    ''' </summary>
    Public ReadOnly Property DOVE_DOMEDATColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return Me._DOVE_DOMEDATColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_DOMEDATMAN
    ''' </summary>
    Public ReadOnly Property DOVE_DOMEDATMANColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            ' DOVE_DOMEDATMAN shares its stem with DOVE_DOMEDAT but is Integer, while DOVE_DOMEDAT
            ' is Date. The shared stem says nothing about a shared type.
            Return Me._DOVE_DOMEDATMANColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_DONEDATETAX
    ''' </summary>
    Public ReadOnly Property DOVE_DONEDATETAXColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            ' The DONEDATE columns (TAX and WOFL suffixes) are Date. Each has a String DONEUSER
            ' column with the same suffix.
            Return Me._DOVE_DONEDATETAXColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_DONEDATEWOFL
    ''' </summary>
    Public ReadOnly Property DOVE_DONEDATEWOFLColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return Me._DOVE_DONEDATEWOFLColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_DONEUSERTAX
    ''' </summary>
    Public ReadOnly Property DOVE_DONEUSERTAXColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_DONEUSERTAXColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_DONEUSERWOFL
    ''' </summary>
    Public ReadOnly Property DOVE_DONEUSERWOFLColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_DONEUSERWOFLColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_DOVEMASK
    ''' </summary>
    Public ReadOnly Property DOVE_DOVEMASKColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_DOVEMASKColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EDITDATÄN1
    ''' </summary>
    Public ReadOnly Property DOVE_EDITDATÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            ' DOVE_EDITDATÄN1 to 3 run parallel to DOVE_DATUMÄN1 to 3 and DOVE_EDITUSRÄN1 to 3 by
            ' suffix number.
            Return Me._DOVE_EDITDATÄN1Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EDITDATÄN2
    ''' </summary>
    Public ReadOnly Property DOVE_EDITDATÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return Me._DOVE_EDITDATÄN2Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EDITDATÄN3
    ''' </summary>
    Public ReadOnly Property DOVE_EDITDATÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return Me._DOVE_EDITDATÄN3Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EDITDATZU
    ''' </summary>
    Public ReadOnly Property DOVE_EDITDATZUColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return Me._DOVE_EDITDATZUColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EDITUSRÄN1
    ''' </summary>
    Public ReadOnly Property DOVE_EDITUSRÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_EDITUSRÄN1Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EDITUSRÄN2
    ''' </summary>
    Public ReadOnly Property DOVE_EDITUSRÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_EDITUSRÄN2Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EDITUSRÄN3
    ''' </summary>
    Public ReadOnly Property DOVE_EDITUSRÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_EDITUSRÄN3Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EDITUSRZU
    ''' </summary>
    Public ReadOnly Property DOVE_EDITUSRZUColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_EDITUSRZUColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EMAASATT
    ''' </summary>
    Public ReadOnly Property DOVE_EMAASATTColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            ' DOVE_EMAASATT is an Integer column among otherwise mostly String mail columns. Read
            ' it through the Integer accessor, not as text.
            Return Me._DOVE_EMAASATTColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EMABETREFF
    ''' </summary>
    Public ReadOnly Property DOVE_EMABETREFFColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_EMABETREFFColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EMABPP
    ''' </summary>
    Public ReadOnly Property DOVE_EMABPPColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_EMABPPColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EMACC
    ''' </summary>
    Public ReadOnly Property DOVE_EMACCColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' DOVE_EMACC and DOVE_EMAILCC are two distinct String columns with similar names.
            ' Check which one a screen or query binds to before swapping them.
            Return Me._DOVE_EMACCColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EMAEMPF
    ''' </summary>
    Public ReadOnly Property DOVE_EMAEMPFColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_EMAEMPFColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EMAILAN
    ''' </summary>
    Public ReadOnly Property DOVE_EMAILANColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_EMAILANColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EMAILBCC
    ''' </summary>
    Public ReadOnly Property DOVE_EMAILBCCColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' DOVE_EMAILBCC, DOVE_EMAILCC, DOVE_EMAILAN and DOVE_EMAILVON are each a single String
            ' column. Any list of several entries inside one value is plain text at this level.
            Return Me._DOVE_EMAILBCCColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EMAILCC
    ''' </summary>
    Public ReadOnly Property DOVE_EMAILCCColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_EMAILCCColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EMAILDAT
    ''' </summary>
    Public ReadOnly Property DOVE_EMAILDATColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            ' DOVE_EMAILDAT is the only Date column among the EMAIL columns.
            Return Me._DOVE_EMAILDATColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EMAILSUBJ
    ''' </summary>
    Public ReadOnly Property DOVE_EMAILSUBJColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_EMAILSUBJColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EMAILUNSENT
    ''' </summary>
    Public ReadOnly Property DOVE_EMAILUNSENTColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            ' DOVE_EMAILUNSENT is Integer, like DOVE_EMAMAKEDOVE and DOVE_EMAPDF. None of these is
            ' typed Boolean, so values other than 0 and 1 can be read from them.
            Return Me._DOVE_EMAILUNSENTColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EMAILVON
    ''' </summary>
    Public ReadOnly Property DOVE_EMAILVONColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_EMAILVONColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EMAMAKEDOVE
    ''' </summary>
    Public ReadOnly Property DOVE_EMAMAKEDOVEColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return Me._DOVE_EMAMAKEDOVEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_EMAPDF
    ''' </summary>
    Public ReadOnly Property DOVE_EMAPDFColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return Me._DOVE_EMAPDFColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_FORMBR
    ''' </summary>
    Public ReadOnly Property DOVE_FORMBRColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_FORMBRColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_HERKUNFT
    ''' </summary>
    Public ReadOnly Property DOVE_HERKUNFTColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_HERKUNFTColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_INARBHIN
    ''' </summary>
    Public ReadOnly Property DOVE_INARBHINColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_INARBHINColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MAPABZDAT
    ''' </summary>
    Public ReadOnly Property DOVE_MAPABZDATColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return Me._DOVE_MAPABZDATColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MAPCLOSEDAT
    ''' </summary>
    Public ReadOnly Property DOVE_MAPCLOSEDATColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return Me._DOVE_MAPCLOSEDATColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MAPEMPFDAT
    ''' </summary>
    Public ReadOnly Property DOVE_MAPEMPFDATColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return Me._DOVE_MAPEMPFDATColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MAPFREIDAT
    ''' </summary>
    Public ReadOnly Property DOVE_MAPFREIDATColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return Me._DOVE_MAPFREIDATColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MAPGESDAT
    ''' </summary>
    Public ReadOnly Property DOVE_MAPGESDATColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return Me._DOVE_MAPGESDATColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MAPHIST
    ''' </summary>
    Public ReadOnly Property DOVE_MAPHISTColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_MAPHISTColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MAPHISTANZ
    ''' </summary>
    Public ReadOnly Property DOVE_MAPHISTANZColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            ' DOVE_MAPHISTANZ is Integer, while DOVE_MAPHIST, the column with the same stem, is
            ' String.
            Return Me._DOVE_MAPHISTANZColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MAPID
    ''' </summary>
    Public ReadOnly Property DOVE_MAPIDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_MAPIDColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MAPKOMM
    ''' </summary>
    Public ReadOnly Property DOVE_MAPKOMMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_MAPKOMMColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MAPSENDDAT
    ''' </summary>
    Public ReadOnly Property DOVE_MAPSENDDATColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return Me._DOVE_MAPSENDDATColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MAPSENDERL
    ''' </summary>
    Public ReadOnly Property DOVE_MAPSENDERLColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            ' DOVE_MAPSENDERL is typed Date even though its name does not end in DAT. Go by the
            ' declared type, not the suffix.
            Return Me._DOVE_MAPSENDERLColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MAPSKZ
    ''' </summary>
    Public ReadOnly Property DOVE_MAPSKZColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_MAPSKZColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MAPSTAPBEZ
    ''' </summary>
    Public ReadOnly Property DOVE_MAPSTAPBEZColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_MAPSTAPBEZColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MAPZRKDAT
    ''' </summary>
    Public ReadOnly Property DOVE_MAPZRKDATColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return Me._DOVE_MAPZRKDATColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MAPZRKDATBIS
    ''' </summary>
    Public ReadOnly Property DOVE_MAPZRKDATBISColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            ' DOVE_MAPZRKDATBIS is a second Date column next to DOVE_MAPZRKDAT. Both are plain
            ' Date values, and nothing at this level requires one to be earlier than the other.
            Return Me._DOVE_MAPZRKDATBISColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MASKBEZ
    ''' </summary>
    Public ReadOnly Property DOVE_MASKBEZColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_MASKBEZColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_MESSAGEID
    ''' </summary>
    Public ReadOnly Property DOVE_MESSAGEIDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_MESSAGEIDColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_ORIGINALFILENAME
    ''' </summary>
    Public ReadOnly Property DOVE_ORIGINALFILENAMEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_ORIGINALFILENAMEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_PARAM
    ''' </summary>
    Public ReadOnly Property DOVE_PARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_PARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_PKEY
    ''' </summary>
    Public ReadOnly Property DOVE_PKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' DOVE_PKEY is held as text. Under ordinal string comparison "10" sorts before "9", so
            ' order these values as strings only if that result is wanted.
            Return Me._DOVE_PKEYColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_PROCESSINGCODE
    ''' </summary>
    Public ReadOnly Property DOVE_PROCESSINGCODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_PROCESSINGCODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_REINPKEY
    ''' </summary>
    Public ReadOnly Property DOVE_REINPKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' DOVE_REINPKEY is also String, so it can be compared with DOVE_PKEY by value without
            ' any conversion.
            Return Me._DOVE_REINPKEYColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_RICHTUNG
    ''' </summary>
    Public ReadOnly Property DOVE_RICHTUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_RICHTUNGColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_STATUSDAT
    ''' </summary>
    Public ReadOnly Property DOVE_STATUSDATColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return Me._DOVE_STATUSDATColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_STATUSUID
    ''' </summary>
    Public ReadOnly Property DOVE_STATUSUIDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_STATUSUIDColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_THREADID
    ''' </summary>
    Public ReadOnly Property DOVE_THREADIDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_THREADIDColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_TXTDATUMÄN
    ''' </summary>
    Public ReadOnly Property DOVE_TXTDATUMÄNColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            ' DOVE_TXTDATUMÄN has no numeric suffix, unlike the DATUMÄN1 to 3 series, and is a
            ' separate Date column.
            Return Me._DOVE_TXTDATUMÄNColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_TXTDATUMZU
    ''' </summary>
    Public ReadOnly Property DOVE_TXTDATUMZUColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return Me._DOVE_TXTDATUMZUColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_UNIFLD
    ''' </summary>
    Public ReadOnly Property DOVE_UNIFLDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_UNIFLDColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_URSPID
    ''' </summary>
    Public ReadOnly Property DOVE_URSPIDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_URSPIDColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_USERÄN1
    ''' </summary>
    Public ReadOnly Property DOVE_USERÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_USERÄN1Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_USERÄN2
    ''' </summary>
    Public ReadOnly Property DOVE_USERÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_USERÄN2Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_USERÄN3
    ''' </summary>
    Public ReadOnly Property DOVE_USERÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_USERÄN3Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_USERUEBTRA
    ''' </summary>
    Public ReadOnly Property DOVE_USERUEBTRAColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_USERUEBTRAColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_USERZU
    ''' </summary>
    Public ReadOnly Property DOVE_USERZUColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_USERZUColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_VERBDATEI
    ''' </summary>
    Public ReadOnly Property DOVE_VERBDATEIColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_VERBDATEIColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_WOFLABS
    ''' </summary>
    Public ReadOnly Property DOVE_WOFLABSColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_WOFLABSColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOVE_WORDINFO
    ''' </summary>
    Public ReadOnly Property DOVE_WORDINFOColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOVE_WORDINFOColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column BELEGART_VALUE
    ''' </summary>
    Public ReadOnly Property BELEGART_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Each lookup prefix in this view (BELEGART, BEREICH, DOMEART, KATEG, MAPABZ,
            ' MAPABZOE, MAPCLOSE, MAPCLOSEOE, MAPEMPF, MAPEMPFOE, MAPFREI, MAPFREIOE, MAPGES) has
            ' VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE columns, all String.
            ' Some prefixes also have numbered VALUE columns.
            Return Me._BELEGART_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column BELEGART_VALUE1
    ''' </summary>
    Public ReadOnly Property BELEGART_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' BELEGART is the only prefix with both VALUE1 and VALUE2. Code that builds column
            ' names per prefix cannot assume the same numbered set for every prefix.
            Return Me._BELEGART_VALUE1Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column BELEGART_VALUE2
    ''' </summary>
    Public ReadOnly Property BELEGART_VALUE2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._BELEGART_VALUE2Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column BELEGART_VALUEDB
    ''' </summary>
    Public ReadOnly Property BELEGART_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._BELEGART_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column BELEGART_VALUEFIC
    ''' </summary>
    Public ReadOnly Property BELEGART_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._BELEGART_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column BELEGART_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property BELEGART_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._BELEGART_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column BELEGART_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property BELEGART_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._BELEGART_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column BEREICH_VALUE
    ''' </summary>
    Public ReadOnly Property BEREICH_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' BEREICH has no numbered VALUE column, only the five standard suffixes.
            Return Me._BEREICH_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column BEREICH_VALUEDB
    ''' </summary>
    Public ReadOnly Property BEREICH_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._BEREICH_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column BEREICH_VALUEFIC
    ''' </summary>
    Public ReadOnly Property BEREICH_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._BEREICH_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column BEREICH_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property BEREICH_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._BEREICH_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column BEREICH_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property BEREICH_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._BEREICH_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOMEART_VALUE
    ''' </summary>
    Public ReadOnly Property DOMEART_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' DOMEART and KATEG also carry only the five standard suffixes.
            Return Me._DOMEART_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOMEART_VALUEDB
    ''' </summary>
    Public ReadOnly Property DOMEART_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOMEART_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOMEART_VALUEFIC
    ''' </summary>
    Public ReadOnly Property DOMEART_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOMEART_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOMEART_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property DOMEART_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOMEART_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column DOMEART_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property DOMEART_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._DOMEART_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column KATEG_VALUE
    ''' </summary>
    Public ReadOnly Property KATEG_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._KATEG_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column KATEG_VALUEDB
    ''' </summary>
    Public ReadOnly Property KATEG_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._KATEG_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column KATEG_VALUEFIC
    ''' </summary>
    Public ReadOnly Property KATEG_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._KATEG_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column KATEG_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property KATEG_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._KATEG_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column KATEG_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property KATEG_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._KATEG_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPABZ_VALUE
    ''' </summary>
    Public ReadOnly Property MAPABZ_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' MAPABZ, MAPCLOSE, MAPEMPF, MAPFREI and MAPGES each add VALUE1. Their OE variants
            ' (MAPABZOE and the others) do not.
            Return Me._MAPABZ_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPABZ_VALUE1
    ''' </summary>
    Public ReadOnly Property MAPABZ_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPABZ_VALUE1Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPABZ_VALUEDB
    ''' </summary>
    Public ReadOnly Property MAPABZ_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPABZ_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPABZ_VALUEFIC
    ''' </summary>
    Public ReadOnly Property MAPABZ_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPABZ_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPABZ_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property MAPABZ_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPABZ_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPABZ_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property MAPABZ_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPABZ_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPABZOE_VALUE
    ''' </summary>
    Public ReadOnly Property MAPABZOE_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' The OE variants are separate column groups with their own five suffixes; they do not
            ' alias the columns of the prefix without OE.
            Return Me._MAPABZOE_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPABZOE_VALUEDB
    ''' </summary>
    Public ReadOnly Property MAPABZOE_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPABZOE_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPABZOE_VALUEFIC
    ''' </summary>
    Public ReadOnly Property MAPABZOE_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPABZOE_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPABZOE_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property MAPABZOE_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPABZOE_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPABZOE_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property MAPABZOE_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPABZOE_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPCLOSE_VALUE
    ''' </summary>
    Public ReadOnly Property MAPCLOSE_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPCLOSE_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPCLOSE_VALUE1
    ''' </summary>
    Public ReadOnly Property MAPCLOSE_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPCLOSE_VALUE1Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPCLOSE_VALUEDB
    ''' </summary>
    Public ReadOnly Property MAPCLOSE_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPCLOSE_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPCLOSE_VALUEFIC
    ''' </summary>
    Public ReadOnly Property MAPCLOSE_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPCLOSE_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPCLOSE_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property MAPCLOSE_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPCLOSE_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPCLOSE_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property MAPCLOSE_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPCLOSE_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPCLOSEOE_VALUE
    ''' </summary>
    Public ReadOnly Property MAPCLOSEOE_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPCLOSEOE_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPCLOSEOE_VALUEDB
    ''' </summary>
    Public ReadOnly Property MAPCLOSEOE_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPCLOSEOE_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPCLOSEOE_VALUEFIC
    ''' </summary>
    Public ReadOnly Property MAPCLOSEOE_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPCLOSEOE_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPCLOSEOE_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property MAPCLOSEOE_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPCLOSEOE_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPCLOSEOE_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property MAPCLOSEOE_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPCLOSEOE_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPEMPF_VALUE
    ''' </summary>
    Public ReadOnly Property MAPEMPF_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPEMPF_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPEMPF_VALUE1
    ''' </summary>
    Public ReadOnly Property MAPEMPF_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPEMPF_VALUE1Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPEMPF_VALUEDB
    ''' </summary>
    Public ReadOnly Property MAPEMPF_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPEMPF_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPEMPF_VALUEFIC
    ''' </summary>
    Public ReadOnly Property MAPEMPF_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPEMPF_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPEMPF_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property MAPEMPF_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPEMPF_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPEMPF_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property MAPEMPF_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPEMPF_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPEMPFOE_VALUE
    ''' </summary>
    Public ReadOnly Property MAPEMPFOE_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPEMPFOE_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPEMPFOE_VALUEDB
    ''' </summary>
    Public ReadOnly Property MAPEMPFOE_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPEMPFOE_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPEMPFOE_VALUEFIC
    ''' </summary>
    Public ReadOnly Property MAPEMPFOE_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPEMPFOE_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPEMPFOE_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property MAPEMPFOE_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPEMPFOE_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPEMPFOE_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property MAPEMPFOE_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPEMPFOE_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPFREI_VALUE
    ''' </summary>
    Public ReadOnly Property MAPFREI_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPFREI_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPFREI_VALUE1
    ''' </summary>
    Public ReadOnly Property MAPFREI_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPFREI_VALUE1Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPFREI_VALUEDB
    ''' </summary>
    Public ReadOnly Property MAPFREI_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPFREI_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPFREI_VALUEFIC
    ''' </summary>
    Public ReadOnly Property MAPFREI_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPFREI_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPFREI_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property MAPFREI_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPFREI_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPFREI_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property MAPFREI_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPFREI_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPFREIOE_VALUE
    ''' </summary>
    Public ReadOnly Property MAPFREIOE_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPFREIOE_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPFREIOE_VALUEDB
    ''' </summary>
    Public ReadOnly Property MAPFREIOE_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPFREIOE_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPFREIOE_VALUEFIC
    ''' </summary>
    Public ReadOnly Property MAPFREIOE_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPFREIOE_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPFREIOE_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property MAPFREIOE_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPFREIOE_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPFREIOE_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property MAPFREIOE_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPFREIOE_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPGES_VALUE
    ''' </summary>
    Public ReadOnly Property MAPGES_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPGES_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPGES_VALUE1
    ''' </summary>
    Public ReadOnly Property MAPGES_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPGES_VALUE1Column
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPGES_VALUEDB
    ''' </summary>
    Public ReadOnly Property MAPGES_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPGES_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPGES_VALUEFIC
    ''' </summary>
    Public ReadOnly Property MAPGES_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPGES_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPGES_VALUEINFOCONDPARAM
    ''' </summary>
    Public ReadOnly Property MAPGES_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPGES_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPGES_VALUEQMODE
    ''' </summary>
    Public ReadOnly Property MAPGES_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPGES_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPOWNER_VALUE
    ''' </summary>
    Public ReadOnly Property MAPOWNER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Only VALUE and VALUE1 appear for MAPOWNER in this region. Generic code that expects
            ' DB, FIC, INFOCONDPARAM and QMODE columns for every prefix will not find them here.
            Return Me._MAPOWNER_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Column object for column MAPOWNER_VALUE1
    ''' </summary>
    Public ReadOnly Property MAPOWNER_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._MAPOWNER_VALUE1Column
        End Get
    End Property

#End Region


End Class
End Namespace
