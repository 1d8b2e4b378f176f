' Builds the in-memory schema of the DOVE table in its constructor. It first creates one typed
' column object per field, then registers them, creates the child tables, and links each child
' table back to this one by a named relation from this table's PKEY to the child's REFPKEY column.
' The steps must run in this order. The relations look up PKEY in Me.Columns and each child's
' REFPKEY through Me.Column by name, so the columns have to be added and the child tables created
' first. InitClass runs last, after all columns and relations exist. Clone does not use this
' constructor: it creates a DOVETable with no document and passes it to InitClone.
Option Explicit On

Imports ObroFen.Data

Namespace BaseTypes.P6.DOVE
Partial Public Class DOVEView
    Inherits ObroFen.Data.Specialized.ModelView
    Partial Public Class DOVETable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "create columns"
        ''' <summary>Create new instance of DOVETable</summary>
        Public Sub New(ByVal document As DOVEDocument)
            ' Passes the table name "DOVE" and the owning document to the base ModelTable before
            ' any column exists. Every relation name below is this table name, an underscore, and
            ' the child table name, e.g. "DOVE_DOVEST01".
            MyBase.New("DOVE", document)

            ' create columns
            Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, {}) With {.IsPKey = True}
            ' The string passed to each ModelColumn is the name used for lookups by string
            ' elsewhere, as "PKEY" is looked up below. Keep the field name and the string in step
            ' when renaming. String and Date columns receive Nothing as the second argument, and
            ' the last argument is always an empty array.
            Me.DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1", Nothing, {})
            Me.USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing, {})
            Me.DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2", Nothing, {})
            Me.USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing, {})
            Me.DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3", Nothing, {})
            Me.USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing, {})
            ' Date columns, here and further down, follow the same pattern as String columns and
            ' pass Nothing as the second argument. Only the Integer and Double columns pass a
            ' literal 0.
            Me.DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU", Nothing, {})
            Me.USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing, {})
            Me.BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing, {})
            ' The "TXT" date pair is independent of the DATUMÄN and DATUMZU columns above. Each
            ' one is its own Date column with its own name string, so setting one does not fill
            ' the other.
            Me.TXTDATUMÄNColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("TXTDATUMÄN", Nothing, {})
            Me.TXTDATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("TXTDATUMZU", Nothing, {})
            Me.STATUSDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("STATUSDAT", Nothing, {})
            Me.PARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PARAM", Nothing, {})
            Me.CONTAINERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CONTAINER", Nothing, {})
            Me.VERBDATEIColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VERBDATEI", Nothing, {})
            Me.EMAILVONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EMAILVON", Nothing, {})
            Me.EMAILDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("EMAILDAT", Nothing, {})
            Me.EMAILANColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EMAILAN", Nothing, {})
            Me.EMAILSUBJColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EMAILSUBJ", Nothing, {})
            Me.RICHTUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("RICHTUNG", Nothing, {})
            ' First Integer column: it passes 0 instead of Nothing as the second argument. Every
            ' Integer column in this constructor follows the same rule, e.g. EMAMAKEDOVE, DLGWOFL
            ' and MAPHISTANZ.
            Me.ANSICHTSTEUERColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ANSICHTSTEUER", 0, {})
            Me.HERKUNFTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HERKUNFT", Nothing, {})
            Me.AMTAZColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AMTAZ", Nothing, {})
            Me.AMTAZIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AMTAZID", Nothing, {})
            ' This Double column and the next receive the Integer literal 0, which VB widens to
            ' 0.0 when it is passed where a Double is expected. The two Double columns in this
            ' table are ANZTXTAUFZ and ANZTXTSEITE.
            Me.ANZTXTAUFZColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("ANZTXTAUFZ", 0, {})
            Me.ANZTXTSEITEColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("ANZTXTSEITE", 0, {})
            Me.FORMBRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FORMBR", Nothing, {})
            Me.WORDINFOColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("WORDINFO", Nothing, {})
            ' Only one change slot exists in this group, unlike the DATUMÄN1 to DATUMÄN3 triple. A
            ' Date column and a String column form the pair, as in the ÄN and ZU groups.
            Me.DATUMUEBTRAColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMUEBTRA", Nothing, {})
            Me.USERUEBTRAColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERUEBTRA", Nothing, {})
            Me.URSPIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("URSPID", Nothing, {})
            Me.EDITDATZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("EDITDATZU", Nothing, {})
            Me.EDITUSRZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EDITUSRZU", Nothing, {})
            ' Several column names contain the character Ä, both in the field identifier and in
            ' the name string. The file encoding must keep that character, because a changed byte
            ' sequence would produce a different name that no longer matches the stored column
            ' name.
            Me.EDITDATÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("EDITDATÄN1", Nothing, {})
            Me.EDITDATÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("EDITDATÄN2", Nothing, {})
            Me.EDITDATÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("EDITDATÄN3", Nothing, {})
            Me.EDITUSRÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("EDITUSRÄN1", Nothing, {})
            Me.EDITUSRÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("EDITUSRÄN2", Nothing, {})
            Me.EDITUSRÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("EDITUSRÄN3", Nothing, {})
            Me.EMAEMPFColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EMAEMPF", Nothing, {})
            ' EMAMAKEDOVE, EMAASATT and EMAPDF are Integer columns with 0 as the second argument.
            ' By contrast, EMABPP and EMABETREFF next to them are String columns with Nothing.
            Me.EMAMAKEDOVEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("EMAMAKEDOVE", 0, {})
            Me.EMAASATTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("EMAASATT", 0, {})
            Me.EMAPDFColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("EMAPDF", 0, {})
            Me.EMABPPColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EMABPP", Nothing, {})
            Me.EMABETREFFColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EMABETREFF", Nothing, {})
            Me.ANSICHTT11Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ANSICHTT11", 0, {})
            Me.EMAILUNSENTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("EMAILUNSENT", 0, {})
            ' DOMEDAT is a Date column, while DOMEDATMAN further down is an Integer column with 0.
            ' They are separate columns with separate fields and are not kept in sync here.
            Me.DOMEDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DOMEDAT", Nothing, {})
            Me.WOFLABSColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("WOFLABS", Nothing, {})
            Me.INARBHINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INARBHIN", Nothing, {})
            Me.DONEDATEWOFLColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DONEDATEWOFL", Nothing, {})
            Me.DONEUSERWOFLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("DONEUSERWOFL", Nothing, {})
            Me.DONEDATETAXColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DONEDATETAX", Nothing, {})
            Me.DONEUSERTAXColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("DONEUSERTAX", Nothing, {})
            Me.STATUSUIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("STATUSUID", Nothing, {})
            Me.MESSAGEIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("MESSAGEID", Nothing, {})
            Me.DOVEMASKColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("DOVEMASK", Nothing, {})
            Me.EMACCColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EMACC", Nothing, {})
            ' The Integer columns DOMEDATMAN and DLGWOFL sit among String columns. Changing the
            ' generic type of any column here changes the type of value the column holds, so code
            ' that reads the column must change with it.
            Me.DOMEDATMANColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DOMEDATMAN", 0, {})
            Me.DLGWOFLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DLGWOFL", 0, {})
            Me.UNIFLDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("UNIFLD", Nothing, {})
            Me.REINPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REINPKEY", Nothing, {})
            Me.PROCESSINGCODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PROCESSINGCODE", Nothing, {})
            Me.ORIGINALFILENAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ORIGINALFILENAME", Nothing, {})
            Me.MASKBEZColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("MASKBEZ", Nothing, {})
            ' EMAILCC and EMAILBCC are separate from EMACC above. The three are independent String
            ' columns with distinct names, so a lookup by name must use the exact spelling wanted.
            Me.EMAILCCColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EMAILCC", Nothing, {})
            Me.EMAILBCCColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EMAILBCC", Nothing, {})
            Me.MAPSKZColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("MAPSKZ", Nothing, {})
            Me.MAPIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("MAPID", Nothing, {})
            ' MAPSENDERL is declared as a Date column, like the other MAP…DAT columns around it.
            ' Values stored in it are therefore Date values, not strings.
            Me.MAPSENDDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("MAPSENDDAT", Nothing, {})
            Me.MAPSENDERLColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("MAPSENDERL", Nothing, {})
            Me.MAPEMPFDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("MAPEMPFDAT", Nothing, {})
            Me.MAPZRKDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("MAPZRKDAT", Nothing, {})
            Me.MAPSTAPBEZColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("MAPSTAPBEZ", Nothing, {})
            Me.MAPFREIDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("MAPFREIDAT", Nothing, {})
            Me.MAPABZDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("MAPABZDAT", Nothing, {})
            Me.MAPGESDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("MAPGESDAT", Nothing, {})
            Me.MAPKOMMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("MAPKOMM", Nothing, {})
            Me.MAPHISTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("MAPHIST", Nothing, {})
            ' MAPHISTANZ is the only Integer column in the MAP block. Everything else in that
            ' block is a String or Date column.
            Me.MAPHISTANZColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("MAPHISTANZ", 0, {})
            Me.MAPZRKDATBISColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("MAPZRKDATBIS", Nothing, {})
            Me.MAPCLOSEDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("MAPCLOSEDAT", Nothing, {})
            ' Last column created. The assignments above only fill the column fields. They reach
            ' the table's column collection through AddColumns, which runs next, so any new column
            ' must be created here before that call.
            Me.THREADIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("THREADID", Nothing, {})

            ' add columns to table
            AddColumns()

            ' add child tables
            CreateChildTables()

            ' create relations between tables
            Me.CreateRelation("DOVE_DOVEST01", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("DOVEST01", "REFPKEY"), _
                              True)
            ' Every relation in this constructor has the same shape: a unique name "DOVE_" plus
            ' the child table name, this table's PKEY column as parent, the child's REFPKEY column
            ' as the child side, and True as the last argument. The names inside Me.Column(...)
            ' are plain strings resolved at run time, so a misspelled table or column name is not
            ' caught by the compiler.
            Me.CreateRelation("DOVE_DOVEST02", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("DOVEST02", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_DOVEST03", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("DOVEST03", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_DOVEST04", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("DOVEST04", "REFPKEY"), _
                              True)
            ' The DOVEST01 to DOVEST09 relations differ only in the two-digit suffix. That suffix
            ' must appear identically in the relation name and in the child table name passed to
            ' Me.Column.
            Me.CreateRelation("DOVE_DOVEST05", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("DOVEST05", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_DOVEST06", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("DOVEST06", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_DOVEST07", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("DOVEST07", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_DOVEST08", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("DOVEST08", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_DOVEST09", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("DOVEST09", "REFPKEY"), _
                              True)
            ' From here on, the child tables have descriptive names instead of numbered ones. The
            ' parent side stays this table's PKEY, and the child side is always REFPKEY.
            Me.CreateRelation("DOVE_BV_BDMERKIDBER", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("BV_BDMERKIDBER", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_BV_KOMMBER", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("BV_KOMMBER", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_BV_T22LNDBER", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("BV_T22LNDBER", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_BESCHRIDBER", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("BESCHRIDBER", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_EMAATTBER", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("EMAATTBER", "REFPKEY"), _
                              True)
            ' The relation name is built the same way for long names, giving "DOVE_" plus the full
            ' child table name. Each relation name appears once in this constructor.
            Me.CreateRelation("DOVE_EMADESCRIPTIVEFILENAMEBER", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("EMADESCRIPTIVEFILENAMEBER", "REFPKEY"), _
                              True)
            ' FEGRU, VIELZWIDBER and the relations that follow are wired in the same way as the
            ' ones before. Adding or removing a child table here requires the matching table to
            ' exist once CreateChildTables has run.
            Me.CreateRelation("DOVE_FEGRU", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("FEGRU", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_VIELZWIDBER", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("VIELZWIDBER", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_BELEGART", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("BELEGART", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_BEREICH", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("BEREICH", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_DOMEART", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("DOMEART", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_KATEG", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("KATEG", "REFPKEY"), _
                              True)
            ' The MAP relations mostly come in pairs: a base name and the same name with "OE",
            ' e.g. MAPABZ and MAPABZOE. Each member of a pair has its own child table and its own
            ' relation. MAPGES, MAPSTAP and MAPVORB break this: MAPGES and MAPSTAP have no "OE"
            ' partner.
            Me.CreateRelation("DOVE_MAPABZ", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPABZ", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_MAPABZOE", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPABZOE", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_MAPCLOSE", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPCLOSE", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_MAPCLOSEOE", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPCLOSEOE", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_MAPEMPF", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPEMPF", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_MAPEMPFOE", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPEMPFOE", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_MAPFREI", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPFREI", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_MAPFREIOE", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPFREIOE", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_MAPGES", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPGES", "REFPKEY"), _
                              True)
            ' MAPOWNER and MAPOWNEROE follow the pair pattern. As with all the others, both link
            ' this table's PKEY to the child's REFPKEY column.
            Me.CreateRelation("DOVE_MAPOWNER", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPOWNER", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_MAPOWNEROE", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPOWNEROE", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_MAPSEND", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPSEND", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_MAPSENDOE", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPSENDOE", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_MAPSTAP", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPSTAP", "REFPKEY"), _
                              True)
            ' MAPVORB has an "OE" partner, so it is a full pair. MAPSTAP directly before it stands
            ' alone.
            Me.CreateRelation("DOVE_MAPVORB", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPVORB", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_MAPVORBOE", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPVORBOE", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_MAPZRK", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPZRK", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_MAPZRKOE", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("MAPZRKOE", "REFPKEY"), _
                              True)
            ' The remaining relations after the MAP block are SPRSL through WOFLID. They also use
            ' PKEY and REFPKEY with True as the last argument.
            Me.CreateRelation("DOVE_SPRSL", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("SPRSL", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_STATUS", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("STATUS", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_STORELOC", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("STORELOC", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_TAXFSID", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("TAXFSID", "REFPKEY"), _
                              True)
            ' USERDATAENIDBER and USERDATZUIDBER are two different child tables with similar
            ' names. Each has its own relation, and the name strings must match the child table
            ' names exactly.
            Me.CreateRelation("DOVE_USERDATAENIDBER", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("USERDATAENIDBER", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_USERDATZUIDBER", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("USERDATZUIDBER", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_VERFSTAND", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("VERFSTAND", "REFPKEY"), _
                              True)
            Me.CreateRelation("DOVE_VERZID", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("VERZID", "REFPKEY"), _
                              True)
            ' Last relation. InitClass runs only after it, so code there sees the complete set of
            ' columns, child tables and relations built above.
            Me.CreateRelation("DOVE_WOFLID", _
                              Me.Columns.Column("PKEY"), _
                              Me.Column("WOFLID", "REFPKEY"), _
                              True)
            ' user defined initialisation
            InitClass()
        End Sub

#End Region

#Region "clone"
        ''' <summary>Create a copy of the table</summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Creates a fresh DOVETable through a parameterless constructor instead of the
            ' document constructor above, and returns whatever InitClone produces from it. So the
            ' column and relation setup in the constructor above is not what builds the copy.
            Return Me.InitClone(New DOVETable())
        End Function

#End Region

    End Class

End Class
End Namespace
