Option Explicit On
Option Infer Off
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.ADRS

    Partial Public Class P5ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class P5ADRSTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Protected, so the table is only built from within this class hierarchy. The order is
            ''' fixed: the base gets the table name, then every column field is created, and only
            ''' then do AddColumns and InitClass run.
            ''' </summary>
            Protected Sub New()
                ' The table name handed to the base class. It matches the prefix of the view and
                ' table class names.
                MyBase.New("P5ADRS")
                ' PKEY is the only column created with IsPKey set. Each column gets its field name
                ' minus the "Column" suffix and Nothing as its default value. When renaming a
                ' field, change the name string as well, or the two fall out of step.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                ' Some column names, here and in UZPRÄFIX, contain the character Ä. The source
                ' file's encoding has to keep it, or these name strings change.
                DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
                ' The date columns are each declared as ModelColumn(Of Date) and paired with a
                ' String column: DATUMÄN1 with USERÄN1, then ÄN2, ÄN3 and ZU the same way. Moving
                ' one half of a pair does not move the other.
                USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
                DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
                USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
                DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
                USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
                DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
                USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
                KRZNAMEColumn = New ModelColumn(Of String)("KRZNAME", Nothing)
                UNIFLDColumn = New ModelColumn(Of String)("UNIFLD", Nothing)
                STATUSColumn = New ModelColumn(Of String)("STATUS", Nothing)
                ' MWST is a ModelColumn(Of Short), so it holds only whole numbers from -32768 to
                ' 32767. A value such as 40000 does not fit unless the type argument here is
                ' widened, and any code reading the column as Short would then need the same
                ' change.
                MWSTColumn = New ModelColumn(Of Short)("MWST", Nothing)
                DEBWAEHRSLColumn = New ModelColumn(Of String)("DEBWAEHRSL", Nothing)
                EUSTEUERIDColumn = New ModelColumn(Of String)("EUSTEUERID", Nothing)
                DEBITNRColumn = New ModelColumn(Of String)("DEBITNR", Nothing)
                ' Long columns hold 64-bit whole numbers. ALLGZHLZIEL, TAXZHLZIEL and KREZHLZIEL
                ' all use Long, while TAXZHLZIELRGDT and TAXZHLZIELMAX further down use Short, so
                ' their ranges differ even though their names share a stem.
                ALLGZHLZIELColumn = New ModelColumn(Of Long)("ALLGZHLZIEL", Nothing)
                TAXZHLZIELColumn = New ModelColumn(Of Long)("TAXZHLZIEL", Nothing)
                ' Decimal keeps base-10 amounts exact. For example, 0.1 plus 0.2 gives exactly 0.3
                ' in Decimal, where Double would give a nearby binary value. Changing this type
                ' argument changes how stored amounts compare and round.
                DEBWBERECHColumn = New ModelColumn(Of Decimal)("DEBWBERECH", Nothing)
                MAHNFBRIEFColumn = New ModelColumn(Of String)("MAHNFBRIEF", Nothing)
                AUFBREGSLColumn = New ModelColumn(Of String)("AUFBREGSL", Nothing)
                LZTMAHNDATColumn = New ModelColumn(Of Date)("LZTMAHNDAT", Nothing)
                ANZMAHNColumn = New ModelColumn(Of Long)("ANZMAHN", Nothing)
                ' KREDITNRBEI is a String column like KREDITNR two lines below. The debit-side and
                ' credit-side columns are interleaved rather than grouped, so both sides must be
                ' checked when editing one of them.
                KREDITNRBEIColumn = New ModelColumn(Of String)("KREDITNRBEI", Nothing)
                KREWAEHRSLColumn = New ModelColumn(Of String)("KREWAEHRSL", Nothing)
                KREDITNRColumn = New ModelColumn(Of String)("KREDITNR", Nothing)
                KREZHLZIELColumn = New ModelColumn(Of Long)("KREZHLZIEL", Nothing)
                KREWBERECHColumn = New ModelColumn(Of Decimal)("KREWBERECH", Nothing)
                ' DEBITNRBEI sits among the credit-side columns, not next to DEBITNR, which is
                ' higher up.
                DEBITNRBEIColumn = New ModelColumn(Of String)("DEBITNRBEI", Nothing)
                ADRMEMOColumn = New ModelColumn(Of String)("ADRMEMO", Nothing)
                ORTColumn = New ModelColumn(Of String)("ORT", Nothing)
                PLZColumn = New ModelColumn(Of String)("PLZ", Nothing)
                SATZTYPColumn = New ModelColumn(Of String)("SATZTYP", Nothing)
                PERBEZColumn = New ModelColumn(Of String)("PERBEZ", Nothing)
                BANREDEColumn = New ModelColumn(Of String)("BANREDE", Nothing)
                ANSVORColumn = New ModelColumn(Of String)("ANSVOR", Nothing)
                LIEFADRColumn = New ModelColumn(Of String)("LIEFADR", Nothing)
                POSTADRColumn = New ModelColumn(Of String)("POSTADR", Nothing)
                STRASSEColumn = New ModelColumn(Of String)("STRASSE", Nothing)
                POSTFACHColumn = New ModelColumn(Of String)("POSTFACH", Nothing)
                VARIANTEColumn = New ModelColumn(Of String)("VARIANTE", Nothing)
                ' DEBITORKZ and KREDITORKZ are typed Short rather than Boolean. The column type
                ' itself accepts any Short value, not only two states.
                DEBITORKZColumn = New ModelColumn(Of Short)("DEBITORKZ", Nothing)
                KREDITORKZColumn = New ModelColumn(Of Short)("KREDITORKZ", Nothing)
                KREACColumn = New ModelColumn(Of String)("KREAC", Nothing)
                MAHNENTFColumn = New ModelColumn(Of Short)("MAHNENTF", Nothing)
                ' The digits inside ANSICHTP01KURZ belong to the column name and must stay in the
                ' name string exactly as they appear.
                ANSICHTP01KURZColumn = New ModelColumn(Of Short)("ANSICHTP01KURZ", Nothing)
                ALTERKEYColumn = New ModelColumn(Of String)("ALTERKEY", Nothing)
                RGTXINBWSLColumn = New ModelColumn(Of Short)("RGTXINBWSL", Nothing)
                ZUWNAMEColumn = New ModelColumn(Of String)("ZUWNAME", Nothing)
                DEBWBERECHEINHColumn = New ModelColumn(Of String)("DEBWBERECHEINH", Nothing)
                KREWBERECHEINHColumn = New ModelColumn(Of String)("KREWBERECHEINH", Nothing)
                UZPRÄFIXColumn = New ModelColumn(Of String)("UZPRÄFIX", Nothing)
                ' LENLFDNR is the only Integer (32-bit) column in this constructor. Its range,
                ' about plus or minus 2.1 billion, lies between the Short and Long columns around
                ' it.
                LENLFDNRColumn = New ModelColumn(Of Integer)("LENLFDNR", Nothing)
                ' The longest name string here. A single mistyped character makes the column name
                ' differ from its field name without the name minus the Column suffix catching it,
                ' because the string is checked by nothing at compile time.
                ARTKENNZANZUAKTEIDBERColumn = New ModelColumn(Of String)("ARTKENNZANZUAKTEIDBER", Nothing)
                KRESKTONRColumn = New ModelColumn(Of String)("KRESKTONR", Nothing)
                AUFBREGSLTAXColumn = New ModelColumn(Of String)("AUFBREGSLTAX", Nothing)
                KREWBERECHENTFColumn = New ModelColumn(Of Short)("KREWBERECHENTF", Nothing)
                KREVSTSLColumn = New ModelColumn(Of String)("KREVSTSL", Nothing)
                MASKBEZColumn = New ModelColumn(Of String)("MASKBEZ", Nothing)
                ' TAXZHLZIELRGDT is Short while the related TAXZHLZIEL above is Long. A value
                ' copied from the Long column into this one must lie within -32768 to 32767.
                TAXZHLZIELRGDTColumn = New ModelColumn(Of Short)("TAXZHLZIELRGDT", Nothing)
                DEBITORGRColumn = New ModelColumn(Of String)("DEBITORGR", Nothing)
                KREVOLGRANZColumn = New ModelColumn(Of Long)("KREVOLGRANZ", Nothing)
                KREVOLGRBETRColumn = New ModelColumn(Of Decimal)("KREVOLGRBETR", Nothing)
                WARNSTGRColumn = New ModelColumn(Of Long)("WARNSTGR", Nothing)
                BETRGRBERColumn = New ModelColumn(Of String)("BETRGRBER", Nothing)
                ANZGRBERColumn = New ModelColumn(Of String)("ANZGRBER", Nothing)
                MANDATBERColumn = New ModelColumn(Of String)("MANDATBER", Nothing)
                ' STANDDATUM is a Date column with no String user column paired with it, unlike
                ' the DATUMÄN and DATUMZU groups above.
                STANDDATUMColumn = New ModelColumn(Of Date)("STANDDATUM", Nothing)
                MANSTBERColumn = New ModelColumn(Of String)("MANSTBER", Nothing)
                ZUWVORNAMEColumn = New ModelColumn(Of String)("ZUWVORNAME", Nothing)
                ZUWBLANDColumn = New ModelColumn(Of String)("ZUWBLAND", Nothing)
                VOLLMBEABERColumn = New ModelColumn(Of String)("VOLLMBEABER", Nothing)
                ' Names that start with a letter and digits, such as P22, P23 and P13, keep that
                ' prefix as part of the column name string. Trimming it would rename the column.
                P22ADRSBERColumn = New ModelColumn(Of String)("P22ADRSBER", Nothing)
                P22ANSVORBERColumn = New ModelColumn(Of String)("P22ANSVORBER", Nothing)
                LZHLGDATUMColumn = New ModelColumn(Of Date)("LZHLGDATUM", Nothing)
                ' LZHLGBETR follows LZHLGDATUM as its Decimal companion. Like the other Decimal
                ' columns, it keeps exact base-10 values.
                LZHLGBETRColumn = New ModelColumn(Of Decimal)("LZHLGBETR", Nothing)
                CHARSETColumn = New ModelColumn(Of String)("CHARSET", Nothing)
                ZUSERINNZEITColumn = New ModelColumn(Of Short)("ZUSERINNZEIT", Nothing)
                MAHNMITRGColumn = New ModelColumn(Of Short)("MAHNMITRG", Nothing)
                P23UIDBERColumn = New ModelColumn(Of String)("P23UIDBER", Nothing)
                P23BANREDEBERColumn = New ModelColumn(Of String)("P23BANREDEBER", Nothing)
                ' P23BABREDEBER and P23BANREDEBER differ by a single letter. Each has its own
                ' field and name string, so editing one must not touch the other.
                P23BABREDEBERColumn = New ModelColumn(Of String)("P23BABREDEBER", Nothing)
                DTAEXTRABEGUENNAMEColumn = New ModelColumn(Of String)("DTAEXTRABEGUENNAME", Nothing)
                DTAEXTRABEGUENSTRASSEColumn = New ModelColumn(Of String)("DTAEXTRABEGUENSTRASSE", Nothing)
                DTAEXTRABEGUENPLZORTColumn = New ModelColumn(Of String)("DTAEXTRABEGUENPLZORT", Nothing)
                ' The VIELZWMULTI group is an ID column followed by EL1 through EL5. Adding a
                ' sixth element means declaring a new field and assigning it here, above the
                ' AddColumns call.
                VIELZWMULTIIDBERColumn = New ModelColumn(Of String)("VIELZWMULTIIDBER", Nothing)
                VIELZWMULTIEL1BERColumn = New ModelColumn(Of String)("VIELZWMULTIEL1BER", Nothing)
                VIELZWMULTIEL2BERColumn = New ModelColumn(Of String)("VIELZWMULTIEL2BER", Nothing)
                VIELZWMULTIEL3BERColumn = New ModelColumn(Of String)("VIELZWMULTIEL3BER", Nothing)
                VIELZWMULTIEL4BERColumn = New ModelColumn(Of String)("VIELZWMULTIEL4BER", Nothing)
                VIELZWMULTIEL5BERColumn = New ModelColumn(Of String)("VIELZWMULTIEL5BER", Nothing)
                ZUWTITELColumn = New ModelColumn(Of String)("ZUWTITEL", Nothing)
                NUMERUSColumn = New ModelColumn(Of String)("NUMERUS", Nothing)
                ' KRESKONTOPZ is a Decimal column, so fractional values such as 2.5 are stored
                ' exactly.
                KRESKONTOPZColumn = New ModelColumn(Of Decimal)("KRESKONTOPZ", Nothing)
                DTABANKWSLBERColumn = New ModelColumn(Of String)("DTABANKWSLBER", Nothing)
                ' The HOCDGR series in this constructor runs from 2 to 5, followed by
                ' HOCDBEZVGRBER. No HOCDGR1 column is created here.
                HOCDGR2BERColumn = New ModelColumn(Of String)("HOCDGR2BER", Nothing)
                HOCDGR3BERColumn = New ModelColumn(Of String)("HOCDGR3BER", Nothing)
                HOCDGR4BERColumn = New ModelColumn(Of String)("HOCDGR4BER", Nothing)
                HOCDGR5BERColumn = New ModelColumn(Of String)("HOCDGR5BER", Nothing)
                HOCDBEZVGRBERColumn = New ModelColumn(Of String)("HOCDBEZVGRBER", Nothing)
                DTAZAHLARTBERColumn = New ModelColumn(Of String)("DTAZAHLARTBER", Nothing)
                DTAWEISUNGBERColumn = New ModelColumn(Of String)("DTAWEISUNGBER", Nothing)
                DTAKOSTVERBERColumn = New ModelColumn(Of String)("DTAKOSTVERBER", Nothing)
                ' TAXZHLZIELMAX uses Short, the same type as TAXZHLZIELRGDT, not the Long of
                ' TAXZHLZIEL.
                TAXZHLZIELMAXColumn = New ModelColumn(Of Short)("TAXZHLZIELMAX", Nothing)
                SRECFBRIEFColumn = New ModelColumn(Of String)("SRECFBRIEF", Nothing)
                KREWBERGRUNDNBColumn = New ModelColumn(Of String)("KREWBERGRUNDNB", Nothing)
                ' VST is a Short column. Its short name string still has to match the field name
                ' minus the Column suffix exactly, like the longer names.
                VSTColumn = New ModelColumn(Of Short)("VST", Nothing)
                ZUSERINNBEZColumn = New ModelColumn(Of String)("ZUSERINNBEZ", Nothing)
                ' DEBKTOBLJAHRESW and KREKTOBLJAHRESW are a debit/credit pair, both typed Short,
                ' placed next to each other here.
                DEBKTOBLJAHRESWColumn = New ModelColumn(Of Short)("DEBKTOBLJAHRESW", Nothing)
                KREKTOBLJAHRESWColumn = New ModelColumn(Of Short)("KREKTOBLJAHRESW", Nothing)
                P13LANDBERColumn = New ModelColumn(Of String)("P13LANDBER", Nothing)
                DTAMNDNRBERColumn = New ModelColumn(Of String)("DTAMNDNRBER", Nothing)
                ' DTAMNDNRBER and DTAMNDDTBER are the last column assignments before AddColumns. A
                ' new column goes after them and still above that call.
                DTAMNDDTBERColumn = New ModelColumn(Of String)("DTAMNDDTBER", Nothing)
                ' Runs only after every column field above has been assigned, so anything it reads
                ' from those fields is already set. A new column needs its assignment placed above
                ' this call.
                AddColumns()
                ' Called last, after AddColumns, so the column set is complete by the time it
                ' runs.
                InitClass()
            End Sub

        End Class

    End Class

End Namespace
