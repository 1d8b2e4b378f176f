' Sets up the column model of the table named "DOVE". The protected constructor first passes that
' name to the ModelTable base. It then builds one typed ModelColumn per field, giving each a name
' string and a default value, and stores it in the matching Column member. Last, it calls
' AddColumns and then InitClass, so both run only once every Column member holds its ModelColumn.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOVE
    Partial Public Class DOVEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class DOVETable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' Because this constructor is Protected, only code inside DOVETable, or inside a type
            ''' derived from it, can call it to build a table instance.
            ''' </summary>
            Protected Sub New()
                ' The base constructor runs first and gets the table name "DOVE". Each column
                ' below is created only after it returns.
                MyBase.New("DOVE")

                ' PKEY is the only column built with IsPKey set to True. Every other column is
                ' created with just a name and a default, so it keeps whatever IsPKey value
                ' ModelColumn starts with.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                ' The change fields come as three numbered pairs, each a Date column followed by a
                ' String column for the same number. The names are passed exactly as written, Ä
                ' included, and each name string matches the member it is stored in.
                DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
                USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
                DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
                USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
                DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
                USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
                DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
                USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                TXTDATUMÄNColumn = New ModelColumn(Of Date)("TXTDATUMÄN", Nothing)
                TXTDATUMZUColumn = New ModelColumn(Of Date)("TXTDATUMZU", Nothing)
                STATUSDATColumn = New ModelColumn(Of Date)("STATUSDAT", Nothing)
                PARAMColumn = New ModelColumn(Of String)("PARAM", Nothing)
                CONTAINERColumn = New ModelColumn(Of String)("CONTAINER", Nothing)
                VERBDATEIColumn = New ModelColumn(Of String)("VERBDATEI", Nothing)
                EMAILVONColumn = New ModelColumn(Of String)("EMAILVON", Nothing)
                EMAILDATColumn = New ModelColumn(Of Date)("EMAILDAT", Nothing)
                EMAILANColumn = New ModelColumn(Of String)("EMAILAN", Nothing)
                EMAILSUBJColumn = New ModelColumn(Of String)("EMAILSUBJ", Nothing)
                RICHTUNGColumn = New ModelColumn(Of String)("RICHTUNG", Nothing)
                ' The default argument follows the column type. Integer columns such as this one,
                ' and the two Double columns, get 0. All String and Date columns get Nothing.
                ANSICHTSTEUERColumn = New ModelColumn(Of Integer)("ANSICHTSTEUER", 0)
                HERKUNFTColumn = New ModelColumn(Of String)("HERKUNFT", Nothing)
                AMTAZColumn = New ModelColumn(Of String)("AMTAZ", Nothing)
                AMTAZIDColumn = New ModelColumn(Of String)("AMTAZID", Nothing)
                ANZTXTAUFZColumn = New ModelColumn(Of Double)("ANZTXTAUFZ", 0)
                ANZTXTSEITEColumn = New ModelColumn(Of Double)("ANZTXTSEITE", 0)
                FORMBRColumn = New ModelColumn(Of String)("FORMBR", Nothing)
                WORDINFOColumn = New ModelColumn(Of String)("WORDINFO", Nothing)
                DATUMUEBTRAColumn = New ModelColumn(Of Date)("DATUMUEBTRA", Nothing)
                USERUEBTRAColumn = New ModelColumn(Of String)("USERUEBTRA", Nothing)
                URSPIDColumn = New ModelColumn(Of String)("URSPID", Nothing)
                EDITDATZUColumn = New ModelColumn(Of Date)("EDITDATZU", Nothing)
                EDITUSRZUColumn = New ModelColumn(Of String)("EDITUSRZU", Nothing)
                ' Here the three numbered EDITDAT Date columns are created together before the
                ' three EDITUSR String columns. This differs from the DATUMÄN and USERÄN columns
                ' above, which alternate in pairs.
                EDITDATÄN1Column = New ModelColumn(Of Date)("EDITDATÄN1", Nothing)
                EDITDATÄN2Column = New ModelColumn(Of Date)("EDITDATÄN2", Nothing)
                EDITDATÄN3Column = New ModelColumn(Of Date)("EDITDATÄN3", Nothing)
                EDITUSRÄN1Column = New ModelColumn(Of String)("EDITUSRÄN1", Nothing)
                EDITUSRÄN2Column = New ModelColumn(Of String)("EDITUSRÄN2", Nothing)
                EDITUSRÄN3Column = New ModelColumn(Of String)("EDITUSRÄN3", Nothing)
                EMAEMPFColumn = New ModelColumn(Of String)("EMAEMPF", Nothing)
                EMAMAKEDOVEColumn = New ModelColumn(Of Integer)("EMAMAKEDOVE", 0)
                EMAASATTColumn = New ModelColumn(Of Integer)("EMAASATT", 0)
                EMAPDFColumn = New ModelColumn(Of Integer)("EMAPDF", 0)
                EMABPPColumn = New ModelColumn(Of String)("EMABPP", Nothing)
                EMABETREFFColumn = New ModelColumn(Of String)("EMABETREFF", Nothing)
                ANSICHTT11Column = New ModelColumn(Of Integer)("ANSICHTT11", 0)
                EMAILUNSENTColumn = New ModelColumn(Of Integer)("EMAILUNSENT", 0)
                DOMEDATColumn = New ModelColumn(Of Date)("DOMEDAT", Nothing)
                WOFLABSColumn = New ModelColumn(Of String)("WOFLABS", Nothing)
                INARBHINColumn = New ModelColumn(Of String)("INARBHIN", Nothing)
                DONEDATEWOFLColumn = New ModelColumn(Of Date)("DONEDATEWOFL", Nothing)
                DONEUSERWOFLColumn = New ModelColumn(Of String)("DONEUSERWOFL", Nothing)
                DONEDATETAXColumn = New ModelColumn(Of Date)("DONEDATETAX", Nothing)
                DONEUSERTAXColumn = New ModelColumn(Of String)("DONEUSERTAX", Nothing)
                STATUSUIDColumn = New ModelColumn(Of String)("STATUSUID", Nothing)
                MESSAGEIDColumn = New ModelColumn(Of String)("MESSAGEID", Nothing)
                DOVEMASKColumn = New ModelColumn(Of String)("DOVEMASK", Nothing)
                EMACCColumn = New ModelColumn(Of String)("EMACC", Nothing)
                DOMEDATMANColumn = New ModelColumn(Of Integer)("DOMEDATMAN", 0)
                DLGWOFLColumn = New ModelColumn(Of Integer)("DLGWOFL", 0)
                UNIFLDColumn = New ModelColumn(Of String)("UNIFLD", Nothing)
                REINPKEYColumn = New ModelColumn(Of String)("REINPKEY", Nothing)
                PROCESSINGCODEColumn = New ModelColumn(Of String)("PROCESSINGCODE", Nothing)
                ORIGINALFILENAMEColumn = New ModelColumn(Of String)("ORIGINALFILENAME", Nothing)
                MASKBEZColumn = New ModelColumn(Of String)("MASKBEZ", Nothing)
                EMAILCCColumn = New ModelColumn(Of String)("EMAILCC", Nothing)
                EMAILBCCColumn = New ModelColumn(Of String)("EMAILBCC", Nothing)
                MAPSKZColumn = New ModelColumn(Of String)("MAPSKZ", Nothing)
                MAPIDColumn = New ModelColumn(Of String)("MAPID", Nothing)
                MAPSENDDATColumn = New ModelColumn(Of Date)("MAPSENDDAT", Nothing)
                MAPSENDERLColumn = New ModelColumn(Of Date)("MAPSENDERL", Nothing)
                MAPEMPFDATColumn = New ModelColumn(Of Date)("MAPEMPFDAT", Nothing)
                MAPZRKDATColumn = New ModelColumn(Of Date)("MAPZRKDAT", Nothing)
                MAPSTAPBEZColumn = New ModelColumn(Of String)("MAPSTAPBEZ", Nothing)
                MAPFREIDATColumn = New ModelColumn(Of Date)("MAPFREIDAT", Nothing)
                MAPABZDATColumn = New ModelColumn(Of Date)("MAPABZDAT", Nothing)
                MAPGESDATColumn = New ModelColumn(Of Date)("MAPGESDAT", Nothing)
                MAPKOMMColumn = New ModelColumn(Of String)("MAPKOMM", Nothing)
                MAPHISTColumn = New ModelColumn(Of String)("MAPHIST", Nothing)
                ' MAPHISTANZ is the only Integer column among the MAP fields; like the other
                ' Integer and Double columns, it defaults to 0 rather than Nothing.
                MAPHISTANZColumn = New ModelColumn(Of Integer)("MAPHISTANZ", 0)
                MAPZRKDATBISColumn = New ModelColumn(Of Date)("MAPZRKDATBIS", Nothing)
                MAPCLOSEDATColumn = New ModelColumn(Of Date)("MAPCLOSEDAT", Nothing)
                ' THREADID is the last column assigned. No Column member is set after this line,
                ' so the calls below see every field above already holding its ModelColumn.
                THREADIDColumn = New ModelColumn(Of String)("THREADID", Nothing)


                ' AddColumns runs only after every Column member above has been assigned. Anything
                ' it reads from those members therefore finds a built ModelColumn rather than
                ' Nothing.
                AddColumns()

                ' InitClass is the final step of construction. It runs after AddColumns has
                ' returned, so the base name, all columns and the AddColumns step are already
                ' complete when it starts.
                InitClass()

            End Sub

        End Class

    End Class
End Namespace
