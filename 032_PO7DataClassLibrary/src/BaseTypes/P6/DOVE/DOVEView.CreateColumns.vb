' Builds the column set of DOVEView by pairing each view column with a column of one of 30 typed
' tables held in the inherited _tables collection. CreateColumns first fetches and casts all 30
' tables by string key, then, for each source column, creates a ModelColumn, stores it in a
' matching field and appends it to the inherited Columns collection. The 84 columns drawn from the
' DOVE table come first, followed by the columns of the other 29 tables in the order t2 to t30,
' for 241 columns in total. Each view column name is the table key, an underscore, and the source
' member name without its Column suffix.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic

Namespace BaseTypes.P6.DOVE
Partial Public Class DOVEView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Overrides the ModelView hook and makes no MyBase call. It assumes _tables already holds all
    ''' 30 keys read below, each mapped to an object of the matching typed table class. It also
    ''' assumes Columns does not yet hold these columns, because nothing here checks for or removes
    ''' earlier entries. Running it a second time on the same instance would replace every field
    ''' with a new ModelColumn and call Columns.Add again for every name.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Looks up the entry stored under the key DOVE and narrows it with CType to DOVETable so
        ' that its typed column members can be read. If the stored object is of another class,
        ' CType throws InvalidCastException here, before any column is added. If the lookup yields
        ' Nothing, the cast still passes and the failure appears at the first t1 member access;
        ' since t1 is read first, that also comes before any Add.
        Dim t1 As DOVETable = CType(Me._tables.Value("DOVE"), DOVETable)
        ' The other 29 lookups follow the same pattern, and in each one the key string, the typed
        ' class and the local variable must name the same table. CType checks only the class of
        ' the stored object, not the key it came from. A wrong key that still returns an object of
        ' the expected class would therefore feed another table's columns in without any error.
        Dim t2 As BELEGARTTable = CType(Me._tables.Value("BELEGART"), BELEGARTTable)
        Dim t3 As BEREICHTable = CType(Me._tables.Value("BEREICH"), BEREICHTable)
        Dim t4 As DOMEARTTable = CType(Me._tables.Value("DOMEART"), DOMEARTTable)
        Dim t5 As KATEGTable = CType(Me._tables.Value("KATEG"), KATEGTable)
        Dim t6 As MAPABZTable = CType(Me._tables.Value("MAPABZ"), MAPABZTable)
        Dim t7 As MAPABZOETable = CType(Me._tables.Value("MAPABZOE"), MAPABZOETable)
        Dim t8 As MAPCLOSETable = CType(Me._tables.Value("MAPCLOSE"), MAPCLOSETable)
        Dim t9 As MAPCLOSEOETable = CType(Me._tables.Value("MAPCLOSEOE"), MAPCLOSEOETable)
        Dim t10 As MAPEMPFTable = CType(Me._tables.Value("MAPEMPF"), MAPEMPFTable)
        Dim t11 As MAPEMPFOETable = CType(Me._tables.Value("MAPEMPFOE"), MAPEMPFOETable)
        Dim t12 As MAPFREITable = CType(Me._tables.Value("MAPFREI"), MAPFREITable)
        Dim t13 As MAPFREIOETable = CType(Me._tables.Value("MAPFREIOE"), MAPFREIOETable)
        Dim t14 As MAPGESTable = CType(Me._tables.Value("MAPGES"), MAPGESTable)
        Dim t15 As MAPOWNERTable = CType(Me._tables.Value("MAPOWNER"), MAPOWNERTable)
        Dim t16 As MAPOWNEROETable = CType(Me._tables.Value("MAPOWNEROE"), MAPOWNEROETable)
        Dim t17 As MAPSENDTable = CType(Me._tables.Value("MAPSEND"), MAPSENDTable)
        Dim t18 As MAPSENDOETable = CType(Me._tables.Value("MAPSENDOE"), MAPSENDOETable)
        Dim t19 As MAPSTAPTable = CType(Me._tables.Value("MAPSTAP"), MAPSTAPTable)
        Dim t20 As MAPVORBTable = CType(Me._tables.Value("MAPVORB"), MAPVORBTable)
        Dim t21 As MAPVORBOETable = CType(Me._tables.Value("MAPVORBOE"), MAPVORBOETable)
        Dim t22 As MAPZRKTable = CType(Me._tables.Value("MAPZRK"), MAPZRKTable)
        Dim t23 As MAPZRKOETable = CType(Me._tables.Value("MAPZRKOE"), MAPZRKOETable)
        Dim t24 As SPRSLTable = CType(Me._tables.Value("SPRSL"), SPRSLTable)
        Dim t25 As STATUSTable = CType(Me._tables.Value("STATUS"), STATUSTable)
        Dim t26 As STORELOCTable = CType(Me._tables.Value("STORELOC"), STORELOCTable)
        Dim t27 As TAXFSIDTable = CType(Me._tables.Value("TAXFSID"), TAXFSIDTable)
        Dim t28 As VERFSTANDTable = CType(Me._tables.Value("VERFSTAND"), VERFSTANDTable)
        Dim t29 As VERZIDTable = CType(Me._tables.Value("VERZID"), VERZIDTable)
        ' t30 is fetched last and also read last, in the WOFLID blocks at the end. If its entry
        ' were Nothing, the NullReferenceException would come only after every other column had
        ' been added, leaving Columns partly filled. A failed cast, by contrast, always happens in
        ' this block of fetches, before the first Add.
        Dim t30 As WOFLIDTable = CType(Me._tables.Value("WOFLID"), WOFLIDTable)

        ' Worked naming example: key DOVE plus member AMTAZColumn, with its Column suffix removed,
        ' gives the view name DOVE_AMTAZ. The field name adds a leading underscore and a trailing
        ' Column, giving _DOVE_AMTAZColumn. String columns such as this one use the two-argument
        ' constructor, with the name first and the t1 source column second, and both type
        ' arguments are System.String.
        _DOVE_AMTAZColumn = New ModelColumn(Of System.String, System.String)("DOVE_AMTAZ", t1.AMTAZColumn)
        ' Adds the very instance that was just stored in the field, so the field and the Columns
        ' entry are one object and a change made through either is visible through the other. The
        ' Add calls run in source order: the t1 columns first, then each other table from t2 to
        ' t30.
        Columns.Add(_DOVE_AMTAZColumn)

        ' AMTAZ and AMTAZID differ only by a suffix. When a block is copied, the name string and
        ' the t1 member must be changed together. Otherwise a view column ends up named after one
        ' source column while reading another, and nothing in this method would detect the
        ' mismatch.
        _DOVE_AMTAZIDColumn = New ModelColumn(Of System.String, System.String)("DOVE_AMTAZID", t1.AMTAZIDColumn)
        Columns.Add(_DOVE_AMTAZIDColumn)

        ' First use of the four-argument constructor. Every Int32, Double and DateTime column in
        ' this method passes Nothing as the third argument and, as the fourth, a value equal to
        ' the default of its type, here 0 as Int32. Every String column omits both extra
        ' arguments. A new numeric column written in this form stays consistent with the 36
        ' value-type columns here.
        _DOVE_ANSICHTSTEUERColumn = New ModelColumn(Of System.Int32, System.Int32)("DOVE_ANSICHTSTEUER", t1.ANSICHTSTEUERColumn, _
            Nothing, CType(0, System.Int32))
        Columns.Add(_DOVE_ANSICHTSTEUERColumn)

        ' Same Int32 shape as ANSICHTSTEUER. The digits at the end of the member name are part of
        ' the name and appear unchanged in the string, giving DOVE_ANSICHTT11.
        _DOVE_ANSICHTT11Column = New ModelColumn(Of System.Int32, System.Int32)("DOVE_ANSICHTT11", t1.ANSICHTT11Column, _
            Nothing, CType(0, System.Int32))
        Columns.Add(_DOVE_ANSICHTT11Column)

        ' The literal 0 is an Integer in Visual Basic, so CType(0, System.Double) widens it, as a
        ' constant, to the Double 0.0. The explicit cast makes the fourth argument's type match
        ' the column's type where it is written. ANZTXTAUFZ and ANZTXTSEITE, just below, are the
        ' only two Double columns in the method.
        _DOVE_ANZTXTAUFZColumn = New ModelColumn(Of System.Double, System.Double)("DOVE_ANZTXTAUFZ", t1.ANZTXTAUFZColumn, _
            Nothing, CType(0, System.Double))
        Columns.Add(_DOVE_ANZTXTAUFZColumn)

        _DOVE_ANZTXTSEITEColumn = New ModelColumn(Of System.Double, System.Double)("DOVE_ANZTXTSEITE", t1.ANZTXTSEITEColumn, _
            Nothing, CType(0, System.Double))
        Columns.Add(_DOVE_ANZTXTSEITEColumn)

        _DOVE_BEZEICHNUNGColumn = New ModelColumn(Of System.String, System.String)("DOVE_BEZEICHNUNG", t1.BEZEICHNUNGColumn)
        Columns.Add(_DOVE_BEZEICHNUNGColumn)

        _DOVE_CONTAINERColumn = New ModelColumn(Of System.String, System.String)("DOVE_CONTAINER", t1.CONTAINERColumn)
        Columns.Add(_DOVE_CONTAINERColumn)

        ' DateTime columns pass System.DateTime.MinValue, which is already a DateTime, so the
        ' CType around it changes nothing. MinValue is also the value a default DateTime holds, so
        ' the fourth argument again equals the type's default. The method has 25 DateTime columns,
        ' all from t1 and all in this form.
        _DOVE_DATUMÄN1Column = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_DATUMÄN1", t1.DATUMÄN1Column, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_DATUMÄN1Column)

        _DOVE_DATUMÄN2Column = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_DATUMÄN2", t1.DATUMÄN2Column, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_DATUMÄN2Column)

        _DOVE_DATUMÄN3Column = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_DATUMÄN3", t1.DATUMÄN3Column, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_DATUMÄN3Column)

        ' The generic arguments are written out rather than inferred. When a source member's type
        ' changes, both type arguments and the fourth-argument value have to be updated here by
        ' hand.
        _DOVE_DATUMUEBTRAColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_DATUMUEBTRA", t1.DATUMUEBTRAColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_DATUMUEBTRAColumn)

        _DOVE_DATUMZUColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_DATUMZU", t1.DATUMZUColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_DATUMZUColumn)

        _DOVE_DLGWOFLColumn = New ModelColumn(Of System.Int32, System.Int32)("DOVE_DLGWOFL", t1.DLGWOFLColumn, _
            Nothing, CType(0, System.Int32))
        Columns.Add(_DOVE_DLGWOFLColumn)

        _DOVE_DOMEDATColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_DOMEDAT", t1.DOMEDATColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_DOMEDATColumn)

        ' DOMEDATMAN is Int32, although it sits among DateTime columns and shares the DOMEDAT
        ' prefix. The type follows the source member, not the name, so a column's type cannot be
        ' read off its neighbours.
        _DOVE_DOMEDATMANColumn = New ModelColumn(Of System.Int32, System.Int32)("DOVE_DOMEDATMAN", t1.DOMEDATMANColumn, _
            Nothing, CType(0, System.Int32))
        Columns.Add(_DOVE_DOMEDATMANColumn)

        _DOVE_DONEDATETAXColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_DONEDATETAX", t1.DONEDATETAXColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_DONEDATETAXColumn)

        _DOVE_DONEDATEWOFLColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_DONEDATEWOFL", t1.DONEDATEWOFLColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_DONEDATEWOFLColumn)

        ' DONEUSERTAX and DONEUSERWOFL are String columns that follow both DONEDATE columns. Each
        ' one is created as an independent column, with no link in this code between a DATE column
        ' and the USER column of the same suffix.
        _DOVE_DONEUSERTAXColumn = New ModelColumn(Of System.String, System.String)("DOVE_DONEUSERTAX", t1.DONEUSERTAXColumn)
        Columns.Add(_DOVE_DONEUSERTAXColumn)

        _DOVE_DONEUSERWOFLColumn = New ModelColumn(Of System.String, System.String)("DOVE_DONEUSERWOFL", t1.DONEUSERWOFLColumn)
        Columns.Add(_DOVE_DONEUSERWOFLColumn)

        ' DOVEMASK already contains the table key in its member name, so its view name carries it
        ' twice: DOVE_DOVEMASK. The prefix is added mechanically and is not stripped from member
        ' names that already include it.
        _DOVE_DOVEMASKColumn = New ModelColumn(Of System.String, System.String)("DOVE_DOVEMASK", t1.DOVEMASKColumn)
        Columns.Add(_DOVE_DOVEMASKColumn)

        ' Both the string and the member contain the letter Ä. Visual Basic identifiers allow it,
        ' but it must be the same character in the literal and in the member name. Writing it as
        ' AE in only one of them would give a view name that no longer matches its source member.
        ' DATUMUEBTRA and USERUEBTRA, by contrast, are spelled with UE in both places.
        _DOVE_EDITDATÄN1Column = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_EDITDATÄN1", t1.EDITDATÄN1Column, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_EDITDATÄN1Column)

        _DOVE_EDITDATÄN2Column = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_EDITDATÄN2", t1.EDITDATÄN2Column, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_EDITDATÄN2Column)

        _DOVE_EDITDATÄN3Column = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_EDITDATÄN3", t1.EDITDATÄN3Column, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_EDITDATÄN3Column)

        _DOVE_EDITDATZUColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_EDITDATZU", t1.EDITDATZUColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_EDITDATZUColumn)

        ' The four EDITUSR columns mirror the four EDITDAT columns by suffix. They are String
        ' rather than DateTime, however, so they take the two-argument form.
        _DOVE_EDITUSRÄN1Column = New ModelColumn(Of System.String, System.String)("DOVE_EDITUSRÄN1", t1.EDITUSRÄN1Column)
        Columns.Add(_DOVE_EDITUSRÄN1Column)

        _DOVE_EDITUSRÄN2Column = New ModelColumn(Of System.String, System.String)("DOVE_EDITUSRÄN2", t1.EDITUSRÄN2Column)
        Columns.Add(_DOVE_EDITUSRÄN2Column)

        _DOVE_EDITUSRÄN3Column = New ModelColumn(Of System.String, System.String)("DOVE_EDITUSRÄN3", t1.EDITUSRÄN3Column)
        Columns.Add(_DOVE_EDITUSRÄN3Column)

        _DOVE_EDITUSRZUColumn = New ModelColumn(Of System.String, System.String)("DOVE_EDITUSRZU", t1.EDITUSRZUColumn)
        Columns.Add(_DOVE_EDITUSRZUColumn)

        ' EMAASATT is Int32, while most of the neighbouring EMA and EMAIL columns are String. It
        ' uses the four-argument form only because of its type.
        _DOVE_EMAASATTColumn = New ModelColumn(Of System.Int32, System.Int32)("DOVE_EMAASATT", t1.EMAASATTColumn, _
            Nothing, CType(0, System.Int32))
        Columns.Add(_DOVE_EMAASATTColumn)

        _DOVE_EMABETREFFColumn = New ModelColumn(Of System.String, System.String)("DOVE_EMABETREFF", t1.EMABETREFFColumn)
        Columns.Add(_DOVE_EMABETREFFColumn)

        _DOVE_EMABPPColumn = New ModelColumn(Of System.String, System.String)("DOVE_EMABPP", t1.EMABPPColumn)
        Columns.Add(_DOVE_EMABPPColumn)

        _DOVE_EMACCColumn = New ModelColumn(Of System.String, System.String)("DOVE_EMACC", t1.EMACCColumn)
        Columns.Add(_DOVE_EMACCColumn)

        _DOVE_EMAEMPFColumn = New ModelColumn(Of System.String, System.String)("DOVE_EMAEMPF", t1.EMAEMPFColumn)
        Columns.Add(_DOVE_EMAEMPFColumn)

        _DOVE_EMAILANColumn = New ModelColumn(Of System.String, System.String)("DOVE_EMAILAN", t1.EMAILANColumn)
        Columns.Add(_DOVE_EMAILANColumn)

        _DOVE_EMAILBCCColumn = New ModelColumn(Of System.String, System.String)("DOVE_EMAILBCC", t1.EMAILBCCColumn)
        Columns.Add(_DOVE_EMAILBCCColumn)

        _DOVE_EMAILCCColumn = New ModelColumn(Of System.String, System.String)("DOVE_EMAILCC", t1.EMAILCCColumn)
        Columns.Add(_DOVE_EMAILCCColumn)

        ' EMAILDAT is the only DateTime in the EMA and EMAIL run, and it takes DateTime.MinValue
        ' like every other date column.
        _DOVE_EMAILDATColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_EMAILDAT", t1.EMAILDATColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_EMAILDATColumn)

        _DOVE_EMAILSUBJColumn = New ModelColumn(Of System.String, System.String)("DOVE_EMAILSUBJ", t1.EMAILSUBJColumn)
        Columns.Add(_DOVE_EMAILSUBJColumn)

        ' EMAILUNSENT is Int32, so it takes Nothing and CType(0, System.Int32) as its extra
        ' arguments, even though the String columns around it do not.
        _DOVE_EMAILUNSENTColumn = New ModelColumn(Of System.Int32, System.Int32)("DOVE_EMAILUNSENT", t1.EMAILUNSENTColumn, _
            Nothing, CType(0, System.Int32))
        Columns.Add(_DOVE_EMAILUNSENTColumn)

        _DOVE_EMAILVONColumn = New ModelColumn(Of System.String, System.String)("DOVE_EMAILVON", t1.EMAILVONColumn)
        Columns.Add(_DOVE_EMAILVONColumn)

        ' EMAMAKEDOVE is another member whose name contains the table key, giving the view name
        ' DOVE_EMAMAKEDOVE. It and EMAPDF are both Int32.
        _DOVE_EMAMAKEDOVEColumn = New ModelColumn(Of System.Int32, System.Int32)("DOVE_EMAMAKEDOVE", t1.EMAMAKEDOVEColumn, _
            Nothing, CType(0, System.Int32))
        Columns.Add(_DOVE_EMAMAKEDOVEColumn)

        _DOVE_EMAPDFColumn = New ModelColumn(Of System.Int32, System.Int32)("DOVE_EMAPDF", t1.EMAPDFColumn, _
            Nothing, CType(0, System.Int32))
        Columns.Add(_DOVE_EMAPDFColumn)

        _DOVE_FORMBRColumn = New ModelColumn(Of System.String, System.String)("DOVE_FORMBR", t1.FORMBRColumn)
        Columns.Add(_DOVE_FORMBRColumn)

        _DOVE_HERKUNFTColumn = New ModelColumn(Of System.String, System.String)("DOVE_HERKUNFT", t1.HERKUNFTColumn)
        Columns.Add(_DOVE_HERKUNFTColumn)

        _DOVE_INARBHINColumn = New ModelColumn(Of System.String, System.String)("DOVE_INARBHIN", t1.INARBHINColumn)
        Columns.Add(_DOVE_INARBHINColumn)

        ' Five MAP...DAT DateTime columns follow, named after MAPABZ, MAPCLOSE, MAPEMPF, MAPFREI
        ' and MAPGES. They are members of t1. The t6, t8, t10, t12 and t14 tables whose columns
        ' are added further down are separate, and nothing in this method relates the two.
        _DOVE_MAPABZDATColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_MAPABZDAT", t1.MAPABZDATColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_MAPABZDATColumn)

        _DOVE_MAPCLOSEDATColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_MAPCLOSEDAT", t1.MAPCLOSEDATColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_MAPCLOSEDATColumn)

        _DOVE_MAPEMPFDATColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_MAPEMPFDAT", t1.MAPEMPFDATColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_MAPEMPFDATColumn)

        _DOVE_MAPFREIDATColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_MAPFREIDAT", t1.MAPFREIDATColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_MAPFREIDATColumn)

        _DOVE_MAPGESDATColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_MAPGESDAT", t1.MAPGESDATColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_MAPGESDATColumn)

        _DOVE_MAPHISTColumn = New ModelColumn(Of System.String, System.String)("DOVE_MAPHIST", t1.MAPHISTColumn)
        Columns.Add(_DOVE_MAPHISTColumn)

        ' MAPHISTANZ is Int32, while MAPHIST just above it is String. The pair is added as two
        ' unrelated columns with different constructor forms.
        _DOVE_MAPHISTANZColumn = New ModelColumn(Of System.Int32, System.Int32)("DOVE_MAPHISTANZ", t1.MAPHISTANZColumn, _
            Nothing, CType(0, System.Int32))
        Columns.Add(_DOVE_MAPHISTANZColumn)

        _DOVE_MAPIDColumn = New ModelColumn(Of System.String, System.String)("DOVE_MAPID", t1.MAPIDColumn)
        Columns.Add(_DOVE_MAPIDColumn)

        _DOVE_MAPKOMMColumn = New ModelColumn(Of System.String, System.String)("DOVE_MAPKOMM", t1.MAPKOMMColumn)
        Columns.Add(_DOVE_MAPKOMMColumn)

        _DOVE_MAPSENDDATColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_MAPSENDDAT", t1.MAPSENDDATColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_MAPSENDDATColumn)

        ' Worked check of the type rule: MAPSENDERL has no DAT in its name, yet it is built with
        ' DateTime type arguments and DateTime.MinValue, because that is how t1.MAPSENDERLColumn
        ' is passed here.
        _DOVE_MAPSENDERLColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_MAPSENDERL", t1.MAPSENDERLColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_MAPSENDERLColumn)

        _DOVE_MAPSKZColumn = New ModelColumn(Of System.String, System.String)("DOVE_MAPSKZ", t1.MAPSKZColumn)
        Columns.Add(_DOVE_MAPSKZColumn)

        _DOVE_MAPSTAPBEZColumn = New ModelColumn(Of System.String, System.String)("DOVE_MAPSTAPBEZ", t1.MAPSTAPBEZColumn)
        Columns.Add(_DOVE_MAPSTAPBEZColumn)

        _DOVE_MAPZRKDATColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_MAPZRKDAT", t1.MAPZRKDATColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_MAPZRKDATColumn)

        ' MAPZRKDAT and MAPZRKDATBIS share a prefix, so the field name _DOVE_MAPZRKDATColumn is
        ' not a prefix of _DOVE_MAPZRKDATBISColumn, but the string DOVE_MAPZRKDAT is a prefix of
        ' DOVE_MAPZRKDATBIS. A text search on the shorter string also finds the longer one.
        _DOVE_MAPZRKDATBISColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_MAPZRKDATBIS", t1.MAPZRKDATBISColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_MAPZRKDATBISColumn)

        _DOVE_MASKBEZColumn = New ModelColumn(Of System.String, System.String)("DOVE_MASKBEZ", t1.MASKBEZColumn)
        Columns.Add(_DOVE_MASKBEZColumn)

        _DOVE_MESSAGEIDColumn = New ModelColumn(Of System.String, System.String)("DOVE_MESSAGEID", t1.MESSAGEIDColumn)
        Columns.Add(_DOVE_MESSAGEIDColumn)

        _DOVE_ORIGINALFILENAMEColumn = New ModelColumn(Of System.String, System.String)("DOVE_ORIGINALFILENAME", t1.ORIGINALFILENAMEColumn)
        Columns.Add(_DOVE_ORIGINALFILENAMEColumn)

        _DOVE_PARAMColumn = New ModelColumn(Of System.String, System.String)("DOVE_PARAM", t1.PARAMColumn)
        Columns.Add(_DOVE_PARAMColumn)

        ' PKEY and REINPKEY are created here exactly like any other String column. This method
        ' gives them no key role, ordering or extra argument.
        _DOVE_PKEYColumn = New ModelColumn(Of System.String, System.String)("DOVE_PKEY", t1.PKEYColumn)
        Columns.Add(_DOVE_PKEYColumn)

        _DOVE_PROCESSINGCODEColumn = New ModelColumn(Of System.String, System.String)("DOVE_PROCESSINGCODE", t1.PROCESSINGCODEColumn)
        Columns.Add(_DOVE_PROCESSINGCODEColumn)

        _DOVE_REINPKEYColumn = New ModelColumn(Of System.String, System.String)("DOVE_REINPKEY", t1.REINPKEYColumn)
        Columns.Add(_DOVE_REINPKEYColumn)

        _DOVE_RICHTUNGColumn = New ModelColumn(Of System.String, System.String)("DOVE_RICHTUNG", t1.RICHTUNGColumn)
        Columns.Add(_DOVE_RICHTUNGColumn)

        ' STATUSDAT and STATUSUID are t1 members, so their names start with DOVE_. The STATUS_
        ' columns added later come from t25, the STATUS table; the prefix is what tells them
        ' apart.
        _DOVE_STATUSDATColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_STATUSDAT", t1.STATUSDATColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_STATUSDATColumn)

        _DOVE_STATUSUIDColumn = New ModelColumn(Of System.String, System.String)("DOVE_STATUSUID", t1.STATUSUIDColumn)
        Columns.Add(_DOVE_STATUSUIDColumn)

        _DOVE_THREADIDColumn = New ModelColumn(Of System.String, System.String)("DOVE_THREADID", t1.THREADIDColumn)
        Columns.Add(_DOVE_THREADIDColumn)

        ' TXTDATUMÄN and TXTDATUMZU are the last two DateTime columns. TXTDATUMÄN follows the same
        ' Ä spelling rule as the DATUMÄN and EDITDATÄN columns.
        _DOVE_TXTDATUMÄNColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_TXTDATUMÄN", t1.TXTDATUMÄNColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_TXTDATUMÄNColumn)

        _DOVE_TXTDATUMZUColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVE_TXTDATUMZU", t1.TXTDATUMZUColumn, _
            Nothing, CType(System.DateTime.MinValue, System.DateTime))
        Columns.Add(_DOVE_TXTDATUMZUColumn)

        _DOVE_UNIFLDColumn = New ModelColumn(Of System.String, System.String)("DOVE_UNIFLD", t1.UNIFLDColumn)
        Columns.Add(_DOVE_UNIFLDColumn)

        _DOVE_URSPIDColumn = New ModelColumn(Of System.String, System.String)("DOVE_URSPID", t1.URSPIDColumn)
        Columns.Add(_DOVE_URSPIDColumn)

        ' The USERÄN columns are String and follow the same Ä rule, giving the view names
        ' DOVE_USERÄN1 to DOVE_USERÄN3.
        _DOVE_USERÄN1Column = New ModelColumn(Of System.String, System.String)("DOVE_USERÄN1", t1.USERÄN1Column)
        Columns.Add(_DOVE_USERÄN1Column)

        _DOVE_USERÄN2Column = New ModelColumn(Of System.String, System.String)("DOVE_USERÄN2", t1.USERÄN2Column)
        Columns.Add(_DOVE_USERÄN2Column)

        _DOVE_USERÄN3Column = New ModelColumn(Of System.String, System.String)("DOVE_USERÄN3", t1.USERÄN3Column)
        Columns.Add(_DOVE_USERÄN3Column)

        _DOVE_USERUEBTRAColumn = New ModelColumn(Of System.String, System.String)("DOVE_USERUEBTRA", t1.USERUEBTRAColumn)
        Columns.Add(_DOVE_USERUEBTRAColumn)

        _DOVE_USERZUColumn = New ModelColumn(Of System.String, System.String)("DOVE_USERZU", t1.USERZUColumn)
        Columns.Add(_DOVE_USERZUColumn)

        _DOVE_VERBDATEIColumn = New ModelColumn(Of System.String, System.String)("DOVE_VERBDATEI", t1.VERBDATEIColumn)
        Columns.Add(_DOVE_VERBDATEIColumn)

        _DOVE_WOFLABSColumn = New ModelColumn(Of System.String, System.String)("DOVE_WOFLABS", t1.WOFLABSColumn)
        Columns.Add(_DOVE_WOFLABSColumn)

        ' WORDINFO is the last of the 84 t1 columns. Every column after it comes from t2 to t30,
        ' and from here on every column is String and uses the two-argument form.
        _DOVE_WORDINFOColumn = New ModelColumn(Of System.String, System.String)("DOVE_WORDINFO", t1.WORDINFOColumn)
        Columns.Add(_DOVE_WORDINFOColumn)

        ' BELEGART, read through t2, contributes seven columns: VALUE, VALUE1, VALUE2, VALUEDB,
        ' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. It is the only table with a VALUE2 member.
        ' Because the tables share member names, only the key prefix keeps the view names apart,
        ' for example BELEGART_VALUE versus BEREICH_VALUE.
        _BELEGART_VALUEColumn = New ModelColumn(Of System.String, System.String)("BELEGART_VALUE", t2.VALUEColumn)
        Columns.Add(_BELEGART_VALUEColumn)

        _BELEGART_VALUE1Column = New ModelColumn(Of System.String, System.String)("BELEGART_VALUE1", t2.VALUE1Column)
        Columns.Add(_BELEGART_VALUE1Column)

        _BELEGART_VALUE2Column = New ModelColumn(Of System.String, System.String)("BELEGART_VALUE2", t2.VALUE2Column)
        Columns.Add(_BELEGART_VALUE2Column)

        ' VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE appear on every table from
        ' t2 to t30. They are added in that same relative order for each table, with VALUE1 and
        ' VALUE2 placed right after VALUE where present.
        _BELEGART_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("BELEGART_VALUEDB", t2.VALUEDBColumn)
        Columns.Add(_BELEGART_VALUEDBColumn)

        _BELEGART_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("BELEGART_VALUEFIC", t2.VALUEFICColumn)
        Columns.Add(_BELEGART_VALUEFICColumn)

        _BELEGART_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("BELEGART_VALUEINFOCONDPARAM", t2.VALUEINFOCONDPARAMColumn)
        Columns.Add(_BELEGART_VALUEINFOCONDPARAMColumn)

        _BELEGART_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("BELEGART_VALUEQMODE", t2.VALUEQMODEColumn)
        Columns.Add(_BELEGART_VALUEQMODEColumn)

        ' BEREICH, through t3, has only the five shared members and no VALUE1. Of the 29 tables
        ' after t1, 18 have this five-column shape, 10 add VALUE1 for six columns, and BELEGART
        ' alone has seven.
        _BEREICH_VALUEColumn = New ModelColumn(Of System.String, System.String)("BEREICH_VALUE", t3.VALUEColumn)
        Columns.Add(_BEREICH_VALUEColumn)

        _BEREICH_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("BEREICH_VALUEDB", t3.VALUEDBColumn)
        Columns.Add(_BEREICH_VALUEDBColumn)

        _BEREICH_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("BEREICH_VALUEFIC", t3.VALUEFICColumn)
        Columns.Add(_BEREICH_VALUEFICColumn)

        _BEREICH_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("BEREICH_VALUEINFOCONDPARAM", t3.VALUEINFOCONDPARAMColumn)
        Columns.Add(_BEREICH_VALUEINFOCONDPARAMColumn)

        _BEREICH_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("BEREICH_VALUEQMODE", t3.VALUEQMODEColumn)
        Columns.Add(_BEREICH_VALUEQMODEColumn)

        ' DOMEART uses t4 and has the five-column shape. The local index must advance together
        ' with the key: a block reading t3 here would quietly duplicate BEREICH's source columns
        ' under DOMEART names.
        _DOMEART_VALUEColumn = New ModelColumn(Of System.String, System.String)("DOMEART_VALUE", t4.VALUEColumn)
        Columns.Add(_DOMEART_VALUEColumn)

        _DOMEART_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("DOMEART_VALUEDB", t4.VALUEDBColumn)
        Columns.Add(_DOMEART_VALUEDBColumn)

        _DOMEART_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("DOMEART_VALUEFIC", t4.VALUEFICColumn)
        Columns.Add(_DOMEART_VALUEFICColumn)

        _DOMEART_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("DOMEART_VALUEINFOCONDPARAM", t4.VALUEINFOCONDPARAMColumn)
        Columns.Add(_DOMEART_VALUEINFOCONDPARAMColumn)

        _DOMEART_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("DOMEART_VALUEQMODE", t4.VALUEQMODEColumn)
        Columns.Add(_DOMEART_VALUEQMODEColumn)

        ' KATEG, through t5, adds five columns, named KATEG_VALUE through KATEG_VALUEQMODE, with
        ' the matching fields _KATEG_VALUEColumn through _KATEG_VALUEQMODEColumn.
        _KATEG_VALUEColumn = New ModelColumn(Of System.String, System.String)("KATEG_VALUE", t5.VALUEColumn)
        Columns.Add(_KATEG_VALUEColumn)

        _KATEG_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("KATEG_VALUEDB", t5.VALUEDBColumn)
        Columns.Add(_KATEG_VALUEDBColumn)

        _KATEG_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("KATEG_VALUEFIC", t5.VALUEFICColumn)
        Columns.Add(_KATEG_VALUEFICColumn)

        _KATEG_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("KATEG_VALUEINFOCONDPARAM", t5.VALUEINFOCONDPARAMColumn)
        Columns.Add(_KATEG_VALUEINFOCONDPARAMColumn)

        _KATEG_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("KATEG_VALUEQMODE", t5.VALUEQMODEColumn)
        Columns.Add(_KATEG_VALUEQMODEColumn)

        ' MAPABZ, via t6, is the first six-column table. VALUE1 sits between VALUE and VALUEDB,
        ' the same position it takes in BELEGART.
        _MAPABZ_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPABZ_VALUE", t6.VALUEColumn)
        Columns.Add(_MAPABZ_VALUEColumn)

        _MAPABZ_VALUE1Column = New ModelColumn(Of System.String, System.String)("MAPABZ_VALUE1", t6.VALUE1Column)
        Columns.Add(_MAPABZ_VALUE1Column)

        _MAPABZ_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPABZ_VALUEDB", t6.VALUEDBColumn)
        Columns.Add(_MAPABZ_VALUEDBColumn)

        _MAPABZ_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPABZ_VALUEFIC", t6.VALUEFICColumn)
        Columns.Add(_MAPABZ_VALUEFICColumn)

        _MAPABZ_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPABZ_VALUEINFOCONDPARAM", t6.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPABZ_VALUEINFOCONDPARAMColumn)

        _MAPABZ_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPABZ_VALUEQMODE", t6.VALUEQMODEColumn)
        Columns.Add(_MAPABZ_VALUEQMODEColumn)

        ' MAPABZOE, via t7, is fetched under its own key and class and has the five shared columns
        ' with no VALUE1. The same alternation, a six-column table followed by its OE partner with
        ' five, repeats for MAPCLOSE, MAPEMPF, MAPFREI, MAPOWNER, MAPSEND, MAPVORB and MAPZRK.
        _MAPABZOE_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPABZOE_VALUE", t7.VALUEColumn)
        Columns.Add(_MAPABZOE_VALUEColumn)

        _MAPABZOE_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPABZOE_VALUEDB", t7.VALUEDBColumn)
        Columns.Add(_MAPABZOE_VALUEDBColumn)

        _MAPABZOE_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPABZOE_VALUEFIC", t7.VALUEFICColumn)
        Columns.Add(_MAPABZOE_VALUEFICColumn)

        _MAPABZOE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPABZOE_VALUEINFOCONDPARAM", t7.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPABZOE_VALUEINFOCONDPARAMColumn)

        _MAPABZOE_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPABZOE_VALUEQMODE", t7.VALUEQMODEColumn)
        Columns.Add(_MAPABZOE_VALUEQMODEColumn)

        ' MAPCLOSE on t8 has six columns including VALUE1. Its strings begin MAPCLOSE_ and its
        ' fields _MAPCLOSE_, which must not be confused with the t1 column DOVE_MAPCLOSEDAT.
        _MAPCLOSE_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPCLOSE_VALUE", t8.VALUEColumn)
        Columns.Add(_MAPCLOSE_VALUEColumn)

        _MAPCLOSE_VALUE1Column = New ModelColumn(Of System.String, System.String)("MAPCLOSE_VALUE1", t8.VALUE1Column)
        Columns.Add(_MAPCLOSE_VALUE1Column)

        _MAPCLOSE_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPCLOSE_VALUEDB", t8.VALUEDBColumn)
        Columns.Add(_MAPCLOSE_VALUEDBColumn)

        _MAPCLOSE_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPCLOSE_VALUEFIC", t8.VALUEFICColumn)
        Columns.Add(_MAPCLOSE_VALUEFICColumn)

        _MAPCLOSE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPCLOSE_VALUEINFOCONDPARAM", t8.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPCLOSE_VALUEINFOCONDPARAMColumn)

        _MAPCLOSE_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPCLOSE_VALUEQMODE", t8.VALUEQMODEColumn)
        Columns.Add(_MAPCLOSE_VALUEQMODEColumn)

        ' MAPCLOSEOE on t9 has five columns. Its names differ from MAPCLOSE's only by the OE in
        ' the prefix, for example MAPCLOSEOE_VALUE versus MAPCLOSE_VALUE.
        _MAPCLOSEOE_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPCLOSEOE_VALUE", t9.VALUEColumn)
        Columns.Add(_MAPCLOSEOE_VALUEColumn)

        _MAPCLOSEOE_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPCLOSEOE_VALUEDB", t9.VALUEDBColumn)
        Columns.Add(_MAPCLOSEOE_VALUEDBColumn)

        _MAPCLOSEOE_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPCLOSEOE_VALUEFIC", t9.VALUEFICColumn)
        Columns.Add(_MAPCLOSEOE_VALUEFICColumn)

        _MAPCLOSEOE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPCLOSEOE_VALUEINFOCONDPARAM", t9.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPCLOSEOE_VALUEINFOCONDPARAMColumn)

        _MAPCLOSEOE_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPCLOSEOE_VALUEQMODE", t9.VALUEQMODEColumn)
        Columns.Add(_MAPCLOSEOE_VALUEQMODEColumn)

        ' MAPEMPF on t10 has six columns, VALUE1 included, and is unrelated in this code to the t1
        ' column DOVE_MAPEMPFDAT.
        _MAPEMPF_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPEMPF_VALUE", t10.VALUEColumn)
        Columns.Add(_MAPEMPF_VALUEColumn)

        _MAPEMPF_VALUE1Column = New ModelColumn(Of System.String, System.String)("MAPEMPF_VALUE1", t10.VALUE1Column)
        Columns.Add(_MAPEMPF_VALUE1Column)

        _MAPEMPF_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPEMPF_VALUEDB", t10.VALUEDBColumn)
        Columns.Add(_MAPEMPF_VALUEDBColumn)

        _MAPEMPF_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPEMPF_VALUEFIC", t10.VALUEFICColumn)
        Columns.Add(_MAPEMPF_VALUEFICColumn)

        _MAPEMPF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPEMPF_VALUEINFOCONDPARAM", t10.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPEMPF_VALUEINFOCONDPARAMColumn)

        _MAPEMPF_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPEMPF_VALUEQMODE", t10.VALUEQMODEColumn)
        Columns.Add(_MAPEMPF_VALUEQMODEColumn)

        ' MAPEMPFOE on t11 has the five shared columns. The t index here is one higher than
        ' MAPEMPF's, as in every MAP pair.
        _MAPEMPFOE_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPEMPFOE_VALUE", t11.VALUEColumn)
        Columns.Add(_MAPEMPFOE_VALUEColumn)

        _MAPEMPFOE_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPEMPFOE_VALUEDB", t11.VALUEDBColumn)
        Columns.Add(_MAPEMPFOE_VALUEDBColumn)

        _MAPEMPFOE_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPEMPFOE_VALUEFIC", t11.VALUEFICColumn)
        Columns.Add(_MAPEMPFOE_VALUEFICColumn)

        _MAPEMPFOE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPEMPFOE_VALUEINFOCONDPARAM", t11.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPEMPFOE_VALUEINFOCONDPARAMColumn)

        _MAPEMPFOE_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPEMPFOE_VALUEQMODE", t11.VALUEQMODEColumn)
        Columns.Add(_MAPEMPFOE_VALUEQMODEColumn)

        ' MAPFREI on t12 has six columns, with VALUE1 in the second position.
        _MAPFREI_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPFREI_VALUE", t12.VALUEColumn)
        Columns.Add(_MAPFREI_VALUEColumn)

        _MAPFREI_VALUE1Column = New ModelColumn(Of System.String, System.String)("MAPFREI_VALUE1", t12.VALUE1Column)
        Columns.Add(_MAPFREI_VALUE1Column)

        _MAPFREI_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPFREI_VALUEDB", t12.VALUEDBColumn)
        Columns.Add(_MAPFREI_VALUEDBColumn)

        _MAPFREI_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPFREI_VALUEFIC", t12.VALUEFICColumn)
        Columns.Add(_MAPFREI_VALUEFICColumn)

        _MAPFREI_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPFREI_VALUEINFOCONDPARAM", t12.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPFREI_VALUEINFOCONDPARAMColumn)

        _MAPFREI_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPFREI_VALUEQMODE", t12.VALUEQMODEColumn)
        Columns.Add(_MAPFREI_VALUEQMODEColumn)

        ' MAPFREIOE on t13 has five columns, without VALUE1.
        _MAPFREIOE_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPFREIOE_VALUE", t13.VALUEColumn)
        Columns.Add(_MAPFREIOE_VALUEColumn)

        _MAPFREIOE_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPFREIOE_VALUEDB", t13.VALUEDBColumn)
        Columns.Add(_MAPFREIOE_VALUEDBColumn)

        _MAPFREIOE_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPFREIOE_VALUEFIC", t13.VALUEFICColumn)
        Columns.Add(_MAPFREIOE_VALUEFICColumn)

        _MAPFREIOE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPFREIOE_VALUEINFOCONDPARAM", t13.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPFREIOE_VALUEINFOCONDPARAMColumn)

        _MAPFREIOE_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPFREIOE_VALUEQMODE", t13.VALUEQMODEColumn)
        Columns.Add(_MAPFREIOE_VALUEQMODEColumn)

        ' MAPGES on t14 has six columns. Unlike the tables before it, it is not followed by an OE
        ' table; the next block moves on to MAPOWNER on t15.
        _MAPGES_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPGES_VALUE", t14.VALUEColumn)
        Columns.Add(_MAPGES_VALUEColumn)

        _MAPGES_VALUE1Column = New ModelColumn(Of System.String, System.String)("MAPGES_VALUE1", t14.VALUE1Column)
        Columns.Add(_MAPGES_VALUE1Column)

        _MAPGES_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPGES_VALUEDB", t14.VALUEDBColumn)
        Columns.Add(_MAPGES_VALUEDBColumn)

        _MAPGES_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPGES_VALUEFIC", t14.VALUEFICColumn)
        Columns.Add(_MAPGES_VALUEFICColumn)

        _MAPGES_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPGES_VALUEINFOCONDPARAM", t14.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPGES_VALUEINFOCONDPARAMColumn)

        _MAPGES_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPGES_VALUEQMODE", t14.VALUEQMODEColumn)
        Columns.Add(_MAPGES_VALUEQMODEColumn)

        ' MAPOWNER on t15 has six columns, so there are six fields from _MAPOWNER_VALUEColumn to
        ' _MAPOWNER_VALUEQMODEColumn.
        _MAPOWNER_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPOWNER_VALUE", t15.VALUEColumn)
        Columns.Add(_MAPOWNER_VALUEColumn)

        _MAPOWNER_VALUE1Column = New ModelColumn(Of System.String, System.String)("MAPOWNER_VALUE1", t15.VALUE1Column)
        Columns.Add(_MAPOWNER_VALUE1Column)

        _MAPOWNER_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPOWNER_VALUEDB", t15.VALUEDBColumn)
        Columns.Add(_MAPOWNER_VALUEDBColumn)

        _MAPOWNER_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPOWNER_VALUEFIC", t15.VALUEFICColumn)
        Columns.Add(_MAPOWNER_VALUEFICColumn)

        _MAPOWNER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPOWNER_VALUEINFOCONDPARAM", t15.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPOWNER_VALUEINFOCONDPARAMColumn)

        _MAPOWNER_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPOWNER_VALUEQMODE", t15.VALUEQMODEColumn)
        Columns.Add(_MAPOWNER_VALUEQMODEColumn)

        ' MAPOWNEROE on t16 has five columns, following the OE pattern.
        _MAPOWNEROE_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPOWNEROE_VALUE", t16.VALUEColumn)
        Columns.Add(_MAPOWNEROE_VALUEColumn)

        _MAPOWNEROE_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPOWNEROE_VALUEDB", t16.VALUEDBColumn)
        Columns.Add(_MAPOWNEROE_VALUEDBColumn)

        _MAPOWNEROE_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPOWNEROE_VALUEFIC", t16.VALUEFICColumn)
        Columns.Add(_MAPOWNEROE_VALUEFICColumn)

        _MAPOWNEROE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPOWNEROE_VALUEINFOCONDPARAM", t16.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPOWNEROE_VALUEINFOCONDPARAMColumn)

        _MAPOWNEROE_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPOWNEROE_VALUEQMODE", t16.VALUEQMODEColumn)
        Columns.Add(_MAPOWNEROE_VALUEQMODEColumn)

        ' MAPSEND on t17 has six columns. The t1 columns DOVE_MAPSENDDAT and DOVE_MAPSENDERL were
        ' added earlier and come from a different table.
        _MAPSEND_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPSEND_VALUE", t17.VALUEColumn)
        Columns.Add(_MAPSEND_VALUEColumn)

        _MAPSEND_VALUE1Column = New ModelColumn(Of System.String, System.String)("MAPSEND_VALUE1", t17.VALUE1Column)
        Columns.Add(_MAPSEND_VALUE1Column)

        _MAPSEND_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPSEND_VALUEDB", t17.VALUEDBColumn)
        Columns.Add(_MAPSEND_VALUEDBColumn)

        _MAPSEND_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPSEND_VALUEFIC", t17.VALUEFICColumn)
        Columns.Add(_MAPSEND_VALUEFICColumn)

        _MAPSEND_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPSEND_VALUEINFOCONDPARAM", t17.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPSEND_VALUEINFOCONDPARAMColumn)

        _MAPSEND_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPSEND_VALUEQMODE", t17.VALUEQMODEColumn)
        Columns.Add(_MAPSEND_VALUEQMODEColumn)

        ' MAPSENDOE on t18 has five columns.
        _MAPSENDOE_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPSENDOE_VALUE", t18.VALUEColumn)
        Columns.Add(_MAPSENDOE_VALUEColumn)

        _MAPSENDOE_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPSENDOE_VALUEDB", t18.VALUEDBColumn)
        Columns.Add(_MAPSENDOE_VALUEDBColumn)

        _MAPSENDOE_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPSENDOE_VALUEFIC", t18.VALUEFICColumn)
        Columns.Add(_MAPSENDOE_VALUEFICColumn)

        _MAPSENDOE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPSENDOE_VALUEINFOCONDPARAM", t18.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPSENDOE_VALUEINFOCONDPARAMColumn)

        _MAPSENDOE_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPSENDOE_VALUEQMODE", t18.VALUEQMODEColumn)
        Columns.Add(_MAPSENDOE_VALUEQMODEColumn)

        ' MAPSTAP on t19 has six columns and, like MAPGES, has no OE partner after it.
        _MAPSTAP_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPSTAP_VALUE", t19.VALUEColumn)
        Columns.Add(_MAPSTAP_VALUEColumn)

        _MAPSTAP_VALUE1Column = New ModelColumn(Of System.String, System.String)("MAPSTAP_VALUE1", t19.VALUE1Column)
        Columns.Add(_MAPSTAP_VALUE1Column)

        _MAPSTAP_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPSTAP_VALUEDB", t19.VALUEDBColumn)
        Columns.Add(_MAPSTAP_VALUEDBColumn)

        _MAPSTAP_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPSTAP_VALUEFIC", t19.VALUEFICColumn)
        Columns.Add(_MAPSTAP_VALUEFICColumn)

        _MAPSTAP_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPSTAP_VALUEINFOCONDPARAM", t19.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPSTAP_VALUEINFOCONDPARAMColumn)

        _MAPSTAP_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPSTAP_VALUEQMODE", t19.VALUEQMODEColumn)
        Columns.Add(_MAPSTAP_VALUEQMODEColumn)

        ' MAPVORB on t20 has six columns, VALUE1 included.
        _MAPVORB_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPVORB_VALUE", t20.VALUEColumn)
        Columns.Add(_MAPVORB_VALUEColumn)

        _MAPVORB_VALUE1Column = New ModelColumn(Of System.String, System.String)("MAPVORB_VALUE1", t20.VALUE1Column)
        Columns.Add(_MAPVORB_VALUE1Column)

        _MAPVORB_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPVORB_VALUEDB", t20.VALUEDBColumn)
        Columns.Add(_MAPVORB_VALUEDBColumn)

        _MAPVORB_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPVORB_VALUEFIC", t20.VALUEFICColumn)
        Columns.Add(_MAPVORB_VALUEFICColumn)

        _MAPVORB_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPVORB_VALUEINFOCONDPARAM", t20.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPVORB_VALUEINFOCONDPARAMColumn)

        _MAPVORB_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPVORB_VALUEQMODE", t20.VALUEQMODEColumn)
        Columns.Add(_MAPVORB_VALUEQMODEColumn)

        ' MAPVORBOE on t21 has five columns.
        _MAPVORBOE_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPVORBOE_VALUE", t21.VALUEColumn)
        Columns.Add(_MAPVORBOE_VALUEColumn)

        _MAPVORBOE_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPVORBOE_VALUEDB", t21.VALUEDBColumn)
        Columns.Add(_MAPVORBOE_VALUEDBColumn)

        _MAPVORBOE_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPVORBOE_VALUEFIC", t21.VALUEFICColumn)
        Columns.Add(_MAPVORBOE_VALUEFICColumn)

        _MAPVORBOE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPVORBOE_VALUEINFOCONDPARAM", t21.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPVORBOE_VALUEINFOCONDPARAMColumn)

        _MAPVORBOE_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPVORBOE_VALUEQMODE", t21.VALUEQMODEColumn)
        Columns.Add(_MAPVORBOE_VALUEQMODEColumn)

        ' MAPZRK on t22 has six columns and is the last table in this file to have a VALUE1
        ' member.
        _MAPZRK_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPZRK_VALUE", t22.VALUEColumn)
        Columns.Add(_MAPZRK_VALUEColumn)

        _MAPZRK_VALUE1Column = New ModelColumn(Of System.String, System.String)("MAPZRK_VALUE1", t22.VALUE1Column)
        Columns.Add(_MAPZRK_VALUE1Column)

        _MAPZRK_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPZRK_VALUEDB", t22.VALUEDBColumn)
        Columns.Add(_MAPZRK_VALUEDBColumn)

        _MAPZRK_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPZRK_VALUEFIC", t22.VALUEFICColumn)
        Columns.Add(_MAPZRK_VALUEFICColumn)

        _MAPZRK_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPZRK_VALUEINFOCONDPARAM", t22.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPZRK_VALUEINFOCONDPARAMColumn)

        _MAPZRK_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPZRK_VALUEQMODE", t22.VALUEQMODEColumn)
        Columns.Add(_MAPZRK_VALUEQMODEColumn)

        ' MAPZRKOE on t23 closes the run of MAP tables. From t24 on, every remaining table has the
        ' five-column shape.
        _MAPZRKOE_VALUEColumn = New ModelColumn(Of System.String, System.String)("MAPZRKOE_VALUE", t23.VALUEColumn)
        Columns.Add(_MAPZRKOE_VALUEColumn)

        _MAPZRKOE_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("MAPZRKOE_VALUEDB", t23.VALUEDBColumn)
        Columns.Add(_MAPZRKOE_VALUEDBColumn)

        _MAPZRKOE_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("MAPZRKOE_VALUEFIC", t23.VALUEFICColumn)
        Columns.Add(_MAPZRKOE_VALUEFICColumn)

        _MAPZRKOE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("MAPZRKOE_VALUEINFOCONDPARAM", t23.VALUEINFOCONDPARAMColumn)
        Columns.Add(_MAPZRKOE_VALUEINFOCONDPARAMColumn)

        _MAPZRKOE_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("MAPZRKOE_VALUEQMODE", t23.VALUEQMODEColumn)
        Columns.Add(_MAPZRKOE_VALUEQMODEColumn)

        ' SPRSL on t24 has five columns: SPRSL_VALUE through SPRSL_VALUEQMODE.
        _SPRSL_VALUEColumn = New ModelColumn(Of System.String, System.String)("SPRSL_VALUE", t24.VALUEColumn)
        Columns.Add(_SPRSL_VALUEColumn)

        _SPRSL_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("SPRSL_VALUEDB", t24.VALUEDBColumn)
        Columns.Add(_SPRSL_VALUEDBColumn)

        _SPRSL_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("SPRSL_VALUEFIC", t24.VALUEFICColumn)
        Columns.Add(_SPRSL_VALUEFICColumn)

        _SPRSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("SPRSL_VALUEINFOCONDPARAM", t24.VALUEINFOCONDPARAMColumn)
        Columns.Add(_SPRSL_VALUEINFOCONDPARAMColumn)

        _SPRSL_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("SPRSL_VALUEQMODE", t24.VALUEQMODEColumn)
        Columns.Add(_SPRSL_VALUEQMODEColumn)

        ' STATUS on t25 has five columns. Their STATUS_ prefix is the only thing separating them
        ' from the t1 columns DOVE_STATUSDAT and DOVE_STATUSUID.
        _STATUS_VALUEColumn = New ModelColumn(Of System.String, System.String)("STATUS_VALUE", t25.VALUEColumn)
        Columns.Add(_STATUS_VALUEColumn)

        _STATUS_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("STATUS_VALUEDB", t25.VALUEDBColumn)
        Columns.Add(_STATUS_VALUEDBColumn)

        _STATUS_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("STATUS_VALUEFIC", t25.VALUEFICColumn)
        Columns.Add(_STATUS_VALUEFICColumn)

        _STATUS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("STATUS_VALUEINFOCONDPARAM", t25.VALUEINFOCONDPARAMColumn)
        Columns.Add(_STATUS_VALUEINFOCONDPARAMColumn)

        _STATUS_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("STATUS_VALUEQMODE", t25.VALUEQMODEColumn)
        Columns.Add(_STATUS_VALUEQMODEColumn)

        ' STORELOC on t26 has five columns and follows the same key-plus-member naming.
        _STORELOC_VALUEColumn = New ModelColumn(Of System.String, System.String)("STORELOC_VALUE", t26.VALUEColumn)
        Columns.Add(_STORELOC_VALUEColumn)

        _STORELOC_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("STORELOC_VALUEDB", t26.VALUEDBColumn)
        Columns.Add(_STORELOC_VALUEDBColumn)

        _STORELOC_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("STORELOC_VALUEFIC", t26.VALUEFICColumn)
        Columns.Add(_STORELOC_VALUEFICColumn)

        _STORELOC_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("STORELOC_VALUEINFOCONDPARAM", t26.VALUEINFOCONDPARAMColumn)
        Columns.Add(_STORELOC_VALUEINFOCONDPARAMColumn)

        _STORELOC_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("STORELOC_VALUEQMODE", t26.VALUEQMODEColumn)
        Columns.Add(_STORELOC_VALUEQMODEColumn)

        ' TAXFSID on t27 has five columns. It is unrelated in this code to the t1 columns
        ' DOVE_DONEDATETAX and DOVE_DONEUSERTAX, whose names share the TAX part.
        _TAXFSID_VALUEColumn = New ModelColumn(Of System.String, System.String)("TAXFSID_VALUE", t27.VALUEColumn)
        Columns.Add(_TAXFSID_VALUEColumn)

        _TAXFSID_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("TAXFSID_VALUEDB", t27.VALUEDBColumn)
        Columns.Add(_TAXFSID_VALUEDBColumn)

        _TAXFSID_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("TAXFSID_VALUEFIC", t27.VALUEFICColumn)
        Columns.Add(_TAXFSID_VALUEFICColumn)

        _TAXFSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("TAXFSID_VALUEINFOCONDPARAM", t27.VALUEINFOCONDPARAMColumn)
        Columns.Add(_TAXFSID_VALUEINFOCONDPARAMColumn)

        _TAXFSID_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("TAXFSID_VALUEQMODE", t27.VALUEQMODEColumn)
        Columns.Add(_TAXFSID_VALUEQMODEColumn)

        ' VERFSTAND on t28 has five columns.
        _VERFSTAND_VALUEColumn = New ModelColumn(Of System.String, System.String)("VERFSTAND_VALUE", t28.VALUEColumn)
        Columns.Add(_VERFSTAND_VALUEColumn)

        _VERFSTAND_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("VERFSTAND_VALUEDB", t28.VALUEDBColumn)
        Columns.Add(_VERFSTAND_VALUEDBColumn)

        _VERFSTAND_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("VERFSTAND_VALUEFIC", t28.VALUEFICColumn)
        Columns.Add(_VERFSTAND_VALUEFICColumn)

        _VERFSTAND_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("VERFSTAND_VALUEINFOCONDPARAM", t28.VALUEINFOCONDPARAMColumn)
        Columns.Add(_VERFSTAND_VALUEINFOCONDPARAMColumn)

        _VERFSTAND_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("VERFSTAND_VALUEQMODE", t28.VALUEQMODEColumn)
        Columns.Add(_VERFSTAND_VALUEQMODEColumn)

        ' VERZID on t29 has five columns. The local index t29 must match the VERZID key and the
        ' VERZIDTable cast above.
        _VERZID_VALUEColumn = New ModelColumn(Of System.String, System.String)("VERZID_VALUE", t29.VALUEColumn)
        Columns.Add(_VERZID_VALUEColumn)

        _VERZID_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("VERZID_VALUEDB", t29.VALUEDBColumn)
        Columns.Add(_VERZID_VALUEDBColumn)

        _VERZID_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("VERZID_VALUEFIC", t29.VALUEFICColumn)
        Columns.Add(_VERZID_VALUEFICColumn)

        _VERZID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("VERZID_VALUEINFOCONDPARAM", t29.VALUEINFOCONDPARAMColumn)
        Columns.Add(_VERZID_VALUEINFOCONDPARAMColumn)

        _VERZID_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("VERZID_VALUEQMODE", t29.VALUEQMODEColumn)
        Columns.Add(_VERZID_VALUEQMODEColumn)

        ' WOFLID on t30 is the last table read, and this is the first access to t30. Its five
        ' columns end the list; the t1 columns DOVE_DLGWOFL, DOVE_DONEDATEWOFL, DOVE_DONEUSERWOFL
        ' and DOVE_WOFLABS are separate from it.
        _WOFLID_VALUEColumn = New ModelColumn(Of System.String, System.String)("WOFLID_VALUE", t30.VALUEColumn)
        Columns.Add(_WOFLID_VALUEColumn)

        _WOFLID_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("WOFLID_VALUEDB", t30.VALUEDBColumn)
        Columns.Add(_WOFLID_VALUEDBColumn)

        _WOFLID_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("WOFLID_VALUEFIC", t30.VALUEFICColumn)
        Columns.Add(_WOFLID_VALUEFICColumn)

        _WOFLID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("WOFLID_VALUEINFOCONDPARAM", t30.VALUEINFOCONDPARAMColumn)
        Columns.Add(_WOFLID_VALUEINFOCONDPARAMColumn)

        ' This final Add brings the method's total to 241 columns: 84 from t1 and 157 from t2 to
        ' t30. Of these, 205 are String, 25 DateTime, 9 Int32 and 2 Double.
        _WOFLID_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("WOFLID_VALUEQMODE", t30.VALUEQMODEColumn)
        Columns.Add(_WOFLID_VALUEQMODEColumn)
    End Sub

End Class
End Namespace
