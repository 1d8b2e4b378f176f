' Gives typed access to one row of P5ADRSTable and to three child collections that belong to it.
' Each scalar property casts the row's _container to P5ADRSTable, takes that table's column object
' and passes it to the generic Get or Set inherited from ModelRow, so these accessors hold no
' values of their own. Child rows in the BV_VGARTGR05BER, BV_CMERKIDBER and BV_KALANDBER tables
' belong to this row when their REFPKEY equals its PKEY, and they are found through each child
' table's REFPKEY index. For each collection, a Rows property enumerates the children and a Row
' accessor returns one by position, appending children up to that position on request. El
' properties read or write one field of the child at a given position.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.ADRS


    Partial Public Class P5ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class P5ADRSTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class P5ADRSRow
                Inherits ObroFen.Data.ModelRow


#Region "Properties"

                ''' <summary>
                ''' Every accessor in this region finds its column through DirectCast on _container
                ''' on every call, and caches nothing. A row whose container is not a P5ADRSTable
                ''' throws InvalidCastException on its first read or write. A Nothing container
                ''' throws NullReferenceException when the column property is reached.
                ''' </summary>
                Public Property LENLFDNR() As Integer
                    Get
                        ' Get receives the column object itself, not a column name string. The Of
                        ' Integer type argument matches the property type, so no conversion sits
                        ' between Get and the caller.
                        Return Me.Get(Of Integer)(DirectCast(_container, P5ADRSTable).LENLFDNRColumn)
                    End Get
                    Set(value As Integer)
                        ' Integer is a value type, so a caller that assigns Nothing passes 0 to
                        ' Set. This setter cannot store an empty value that differs from 0.
                        Me.Set(Of Integer)(DirectCast(_container, P5ADRSTable).LENLFDNRColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' String values pass through as given. This accessor does no trimming, length
                ''' check or format check. Nothing reaches Set unchanged, unlike the numeric and
                ''' Date properties, where Nothing becomes the type's default value.
                ''' </summary>
                Public Property ARTKENNZANZUAKTEIDBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).ARTKENNZANZUAKTEIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).ARTKENNZANZUAKTEIDBERColumn, value)
                    End Set
                End Property

                Public Property KRESKTONR() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).KRESKTONRColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).KRESKTONRColumn, value)
                    End Set
                End Property

                Public Property AUFBREGSLTAX() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).AUFBREGSLTAXColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).AUFBREGSLTAXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Short holds -32768 to 32767, so a caller must narrow any wider number before it
                ''' arrives here. The Of Short argument keeps Get and Set at that width.
                ''' </summary>
                Public Property KREWBERECHENTF() As Short
                    Get
                        Return Me.Get(Of Short)(DirectCast(_container, P5ADRSTable).KREWBERECHENTFColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(Of Short)(DirectCast(_container, P5ADRSTable).KREWBERECHENTFColumn, value)
                    End Set
                End Property

                Public Property KREVSTSL() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).KREVSTSLColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).KREVSTSLColumn, value)
                    End Set
                End Property

                Public Property MASKBEZ() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).MASKBEZColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).MASKBEZColumn, value)
                    End Set
                End Property

                Public Property TAXZHLZIELRGDT() As Short
                    Get
                        Return Me.Get(Of Short)(DirectCast(_container, P5ADRSTable).TAXZHLZIELRGDTColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(Of Short)(DirectCast(_container, P5ADRSTable).TAXZHLZIELRGDTColumn, value)
                    End Set
                End Property

                Public Property DEBITORGR() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).DEBITORGRColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).DEBITORGRColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Long is 64-bit and reaches 9,223,372,036,854,775,807. Get and Set are called
                ''' with Of Long, so this column is read and written at that width.
                ''' </summary>
                Public Property KREVOLGRANZ() As Long
                    Get
                        Return Me.Get(Of Long)(DirectCast(_container, P5ADRSTable).KREVOLGRANZColumn)
                    End Get
                    Set(value As Long)
                        Me.Set(Of Long)(DirectCast(_container, P5ADRSTable).KREVOLGRANZColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Decimal keeps base-10 fractions exactly: 0.1 + 0.2 equals 0.3 in this type,
                ''' unlike Double. The accessor applies no rounding or scaling before calling Set.
                ''' </summary>
                Public Property KREVOLGRBETR() As Decimal
                    Get
                        Return Me.Get(Of Decimal)(DirectCast(_container, P5ADRSTable).KREVOLGRBETRColumn)
                    End Get
                    Set(value As Decimal)
                        Me.Set(Of Decimal)(DirectCast(_container, P5ADRSTable).KREVOLGRBETRColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The property type and the generic type argument are identical in each accessor,
                ''' here Long, so no conversion happens between the property and Get or Set.
                ''' </summary>
                Public Property WARNSTGR() As Long
                    Get
                        Return Me.Get(Of Long)(DirectCast(_container, P5ADRSTable).WARNSTGRColumn)
                    End Get
                    Set(value As Long)
                        Me.Set(Of Long)(DirectCast(_container, P5ADRSTable).WARNSTGRColumn, value)
                    End Set
                End Property

                Public Property BETRGRBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).BETRGRBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).BETRGRBERColumn, value)
                    End Set
                End Property

                Public Property ANZGRBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).ANZGRBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).ANZGRBERColumn, value)
                    End Set
                End Property

                Public Property MANDATBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).MANDATBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).MANDATBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Date is a structure and cannot hold Nothing. Assigning Nothing to this property
                ''' passes the Date default value to Set.
                ''' </summary>
                Public Property STANDDATUM() As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(_container, P5ADRSTable).STANDDATUMColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(_container, P5ADRSTable).STANDDATUMColumn, value)
                    End Set
                End Property

                Public Property MANSTBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).MANSTBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).MANSTBERColumn, value)
                    End Set
                End Property

                Public Property ZUWVORNAME() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).ZUWVORNAMEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).ZUWVORNAMEColumn, value)
                    End Set
                End Property

                Public Property ZUWBLAND() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).ZUWBLANDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).ZUWBLANDColumn, value)
                    End Set
                End Property

                Public Property VOLLMBEABER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).VOLLMBEABERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).VOLLMBEABERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' P22ADRSBER and P22ANSVORBER are independent String columns. A swapped column
                ''' reference between two String properties still compiles, so each property must
                ''' name its own column.
                ''' </summary>
                Public Property P22ADRSBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).P22ADRSBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).P22ADRSBERColumn, value)
                    End Set
                End Property

                Public Property P22ANSVORBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).P22ANSVORBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).P22ANSVORBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' LZHLGDATUM and LZHLGBETR are separate columns with separate accessors. Nothing
                ''' here ties them together, so setting one leaves the other as it was.
                ''' </summary>
                Public Property LZHLGDATUM() As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(_container, P5ADRSTable).LZHLGDATUMColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(DirectCast(_container, P5ADRSTable).LZHLGDATUMColumn, value)
                    End Set
                End Property

                Public Property LZHLGBETR() As Decimal
                    Get
                        Return Me.Get(Of Decimal)(DirectCast(_container, P5ADRSTable).LZHLGBETRColumn)
                    End Get
                    Set(value As Decimal)
                        Me.Set(Of Decimal)(DirectCast(_container, P5ADRSTable).LZHLGBETRColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' CHARSET is stored and returned as a plain String. This accessor does not apply
                ''' it to the encoding of any other property.
                ''' </summary>
                Public Property CHARSET() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).CHARSETColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).CHARSETColumn, value)
                    End Set
                End Property

                Public Property ZUSERINNZEIT() As Short
                    Get
                        Return Me.Get(Of Short)(DirectCast(_container, P5ADRSTable).ZUSERINNZEITColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(Of Short)(DirectCast(_container, P5ADRSTable).ZUSERINNZEITColumn, value)
                    End Set
                End Property

                Public Property MAHNMITRG() As Short
                    Get
                        Return Me.Get(Of Short)(DirectCast(_container, P5ADRSTable).MAHNMITRGColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(Of Short)(DirectCast(_container, P5ADRSTable).MAHNMITRGColumn, value)
                    End Set
                End Property

                Public Property P23UIDBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).P23UIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).P23UIDBERColumn, value)
                    End Set
                End Property

                Public Property P23BANREDEBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).P23BANREDEBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).P23BANREDEBERColumn, value)
                    End Set
                End Property

                Public Property P23BABREDEBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).P23BABREDEBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).P23BABREDEBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' DTAEXTRABEGUENNAME, DTAEXTRABEGUENSTRASSE and DTAEXTRABEGUENPLZORT are three
                ''' independent String columns. Nothing here validates them together or builds a
                ''' combined line from them.
                ''' </summary>
                Public Property DTAEXTRABEGUENNAME() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).DTAEXTRABEGUENNAMEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).DTAEXTRABEGUENNAMEColumn, value)
                    End Set
                End Property

                Public Property DTAEXTRABEGUENSTRASSE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).DTAEXTRABEGUENSTRASSEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).DTAEXTRABEGUENSTRASSEColumn, value)
                    End Set
                End Property

                Public Property DTAEXTRABEGUENPLZORT() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).DTAEXTRABEGUENPLZORTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).DTAEXTRABEGUENPLZORTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VIELZWMULTIIDBER and VIELZWMULTIEL1BER to VIELZWMULTIEL5BER are fixed columns,
                ''' each with its own named property. Unlike the El properties further down, this
                ''' row type gives no way to reach them by a numeric index.
                ''' </summary>
                Public Property VIELZWMULTIIDBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).VIELZWMULTIIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).VIELZWMULTIIDBERColumn, value)
                    End Set
                End Property

                Public Property VIELZWMULTIEL1BER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).VIELZWMULTIEL1BERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).VIELZWMULTIEL1BERColumn, value)
                    End Set
                End Property

                Public Property VIELZWMULTIEL2BER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).VIELZWMULTIEL2BERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).VIELZWMULTIEL2BERColumn, value)
                    End Set
                End Property

                Public Property VIELZWMULTIEL3BER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).VIELZWMULTIEL3BERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).VIELZWMULTIEL3BERColumn, value)
                    End Set
                End Property

                Public Property VIELZWMULTIEL4BER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).VIELZWMULTIEL4BERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).VIELZWMULTIEL4BERColumn, value)
                    End Set
                End Property

                Public Property VIELZWMULTIEL5BER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).VIELZWMULTIEL5BERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).VIELZWMULTIEL5BERColumn, value)
                    End Set
                End Property

                Public Property ZUWTITEL() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).ZUWTITELColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).ZUWTITELColumn, value)
                    End Set
                End Property

                Public Property NUMERUS() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).NUMERUSColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).NUMERUSColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The percentage-like name does not change handling. The Decimal is passed to Set
                ''' exactly as given, with no division by 100.
                ''' </summary>
                Public Property KRESKONTOPZ() As Decimal
                    Get
                        Return Me.Get(Of Decimal)(DirectCast(_container, P5ADRSTable).KRESKONTOPZColumn)
                    End Get
                    Set(value As Decimal)
                        Me.Set(Of Decimal)(DirectCast(_container, P5ADRSTable).KRESKONTOPZColumn, value)
                    End Set
                End Property

                Public Property DTABANKWSLBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).DTABANKWSLBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).DTABANKWSLBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' HOCDGR2BER to HOCDGR5BER are likewise four fixed String columns, each reached
                ''' only by name.
                ''' </summary>
                Public Property HOCDGR2BER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).HOCDGR2BERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).HOCDGR2BERColumn, value)
                    End Set
                End Property

                Public Property HOCDGR3BER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).HOCDGR3BERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).HOCDGR3BERColumn, value)
                    End Set
                End Property

                Public Property HOCDGR4BER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).HOCDGR4BERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).HOCDGR4BERColumn, value)
                    End Set
                End Property

                Public Property HOCDGR5BER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).HOCDGR5BERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).HOCDGR5BERColumn, value)
                    End Set
                End Property

                Public Property HOCDBEZVGRBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).HOCDBEZVGRBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).HOCDBEZVGRBERColumn, value)
                    End Set
                End Property

                Public Property DTAZAHLARTBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).DTAZAHLARTBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).DTAZAHLARTBERColumn, value)
                    End Set
                End Property

                Public Property DTAWEISUNGBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).DTAWEISUNGBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).DTAWEISUNGBERColumn, value)
                    End Set
                End Property

                Public Property DTAKOSTVERBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).DTAKOSTVERBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).DTAKOSTVERBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' TAXZHLZIELMAX is stored independently of TAXZHLZIELRGDT. Nothing here checks one
                ''' Short value against the other.
                ''' </summary>
                Public Property TAXZHLZIELMAX() As Short
                    Get
                        Return Me.Get(Of Short)(DirectCast(_container, P5ADRSTable).TAXZHLZIELMAXColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(Of Short)(DirectCast(_container, P5ADRSTable).TAXZHLZIELMAXColumn, value)
                    End Set
                End Property

                Public Property SRECFBRIEF() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).SRECFBRIEFColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).SRECFBRIEFColumn, value)
                    End Set
                End Property

                Public Property KREWBERGRUNDNB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).KREWBERGRUNDNBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).KREWBERGRUNDNBColumn, value)
                    End Set
                End Property

                Public Property VST() As Short
                    Get
                        Return Me.Get(Of Short)(DirectCast(_container, P5ADRSTable).VSTColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(Of Short)(DirectCast(_container, P5ADRSTable).VSTColumn, value)
                    End Set
                End Property

                Public Property ZUSERINNBEZ() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).ZUSERINNBEZColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).ZUSERINNBEZColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' DEBKTOBLJAHRESW and KREKTOBLJAHRESW are both Short, so the compiler cannot catch
                ''' a swapped column reference between them.
                ''' </summary>
                Public Property DEBKTOBLJAHRESW() As Short
                    Get
                        Return Me.Get(Of Short)(DirectCast(_container, P5ADRSTable).DEBKTOBLJAHRESWColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(Of Short)(DirectCast(_container, P5ADRSTable).DEBKTOBLJAHRESWColumn, value)
                    End Set
                End Property

                Public Property KREKTOBLJAHRESW() As Short
                    Get
                        Return Me.Get(Of Short)(DirectCast(_container, P5ADRSTable).KREKTOBLJAHRESWColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(Of Short)(DirectCast(_container, P5ADRSTable).KREKTOBLJAHRESWColumn, value)
                    End Set
                End Property

                Public Property P13LANDBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).P13LANDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).P13LANDBERColumn, value)
                    End Set
                End Property

                Public Property DTAMNDNRBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).DTAMNDNRBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).DTAMNDNRBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' DTAMNDDTBER is typed String, so its text is stored and returned without any date
                ''' parsing.
                ''' </summary>
                Public Property DTAMNDDTBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, P5ADRSTable).DTAMNDDTBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, P5ADRSTable).DTAMNDDTBERColumn, value)
                    End Set
                End Property

#Region "BV_VGARTGR05BER"

                ''' <summary>
                ''' Enumerates the BV_VGARTGR05BER rows whose REFPKEY equals this row's PKEY, in the
                ''' order the REFPKEY index yields them. The sequence is rebuilt on each call and
                ''' never adds rows.
                ''' </summary>
                Public ReadOnly Property BV_VGARTGR05BER_Rows As IEnumerable(Of BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow)
                    Get
                        ' The string "BV_VGARTGR05BER" selects the child table. If the returned
                        ' object is not a BV_VGARTGR05BERTable, DirectCast throws
                        ' InvalidCastException.
                        Dim tbl = DirectCast(GetSafeChildTableProperties("BV_VGARTGR05BER"), BV_VGARTGR05BERView.BV_VGARTGR05BERTable)
                        ' The lookup uses the row's current PKEY, so children are found only while
                        ' their REFPKEY still matches it. Nothing in these accessors rewrites
                        ' REFPKEY on existing children.
                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' This is the default property of P5ADRSRow, so row(2) and row(2, True) both call
                ''' it. It returns the child at zero-based position rowIndex, or Nothing. With
                ''' ensureRow True it instead appends children until that position exists, so
                ''' reading this ReadOnly property can change the child table.
                ''' </summary>
                Default Public ReadOnly Property BV_VGARTGR05BER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow
                    Get
                        ' The table and its index are fetched again on every call, so the result
                        ' includes children added since the previous call.
                        Dim tbl = DirectCast(GetSafeChildTableProperties("BV_VGARTGR05BER"), BV_VGARTGR05BERView.BV_VGARTGR05BERTable)
                        ' The local IDX holds the REFPKEY index object. It is unrelated to the IDX
                        ' field that is set on each new child below.
                        Dim IDX = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn)
                        ' rows is fetched once, before the loop. The loop's exit test reads
                        ' rows.Count after every AddRow, so the loop ends only if this collection
                        ' grows as rows are added to tbl.
                        Dim rows = IDX.Rows(PKEY)
                        Dim row As BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow

                        ' An existing child is returned directly. With three children and rowIndex
                        ' 2, the third is returned and nothing is created. A negative rowIndex
                        ' also takes this branch, because Count is never below zero, and that
                        ' value goes straight to the indexer.
                        If rows.Count > rowIndex Then
                            row = DirectCast(rows(rowIndex), BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow)
                        ElseIf ensureRow Then
                            ' Pads the collection up to rowIndex. With one existing child and
                            ' rowIndex 3, the passes add children with IDX 1, 2 and 3; Count is
                            ' then 4 and the loop stops. The body runs at least once, which fits
                            ' because this branch is reached only when Count <= rowIndex.
                            Do
                                row = DirectCast(tbl.NewRow, BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow)
                                ' Each new child gets a fresh primary key: a GUID in "N" format,
                                ' which is 32 hexadecimal digits with no hyphens or braces.
                                row.PKEY = Guid.NewGuid.ToString("N")
                                ' Setting REFPKEY to this row's PKEY makes the new child belong to
                                ' this row, and that is what places it under this row in the
                                ' REFPKEY index.
                                row.REFPKEY = Me.PKEY
                                ' IDX takes Count before AddRow, so successive children get
                                ' positions 0, 1, 2 and so on, matching their place in rows when
                                ' none are missing.
                                row.IDX = rows.Count
                                ' Only PKEY, REFPKEY and IDX are set here. Every other column of a
                                ' padding row stays as NewRow left it.
                                tbl.AddRow(row)
                            Loop While rows.Count <= rowIndex
                        Else
                            ' Without ensureRow, a missing position yields Nothing and the child
                            ' table stays untouched. The El getters rely on this to read without
                            ' side effects.
                            row = Nothing
                        End If
                        ' After padding, row is the last child created, and its IDX equals
                        ' rowIndex.
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Reads or writes the VGARTGR05 field of the child at position index. The getter
                ''' never creates rows and returns Nothing past the end. The setter creates any
                ''' missing children first, so assigning index 4 on a row with no children adds five
                ''' children and fills only the last.
                ''' </summary>
                Public Property VGARTGR05El(index As Integer) As String
                    Get
                        Dim row = BV_VGARTGR05BER_Row(index, False)

                        If row IsNot Nothing Then
                            ' Nothing is also returned when the child exists but its VGARTGR05 is
                            ' Nothing. Use BV_VGARTGR05BER_Row to tell an absent child from an
                            ' empty field.
                            Return row.VGARTGR05
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' With ensureRow True, the accessor returns either an existing child or a
                        ' newly created one. That is why row is used below without a Nothing
                        ' check.
                        Dim row = BV_VGARTGR05BER_Row(index, True)

                        row.VGARTGR05 = value
                    End Set
                End Property

                ''' <summary>
                ''' ABRCDEl works on the same children as VGARTGR05El. ABRCDEl(1) and VGARTGR05El(1)
                ''' read and write two fields of one child row.
                ''' </summary>
                Public Property ABRCDEl(index As Integer) As String
                    Get
                        Dim row = BV_VGARTGR05BER_Row(index, False)

                        If row IsNot Nothing Then
                            Return row.ABRCD
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Writing here pads just as VGARTGR05El does. The created children receive
                        ' only their keys, their IDX and, on the last one, this value.
                        Dim row = BV_VGARTGR05BER_Row(index, True)

                        row.ABRCD = value
                    End Set
                End Property

                ''' <summary>
                ''' PREISNL is handled as a String through this accessor. No numeric parsing or
                ''' formatting happens here.
                ''' </summary>
                Public Property PREISNLEl(index As Integer) As String
                    Get
                        Dim row = BV_VGARTGR05BER_Row(index, False)

                        If row IsNot Nothing Then
                            Return row.PREISNL
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        Dim row = BV_VGARTGR05BER_Row(index, True)

                        row.PREISNL = value
                    End Set
                End Property

                ''' <summary>
                ''' HINWEl follows the same rule as the other three El properties of this
                ''' collection: reading never creates rows, and writing pads up to index.
                ''' </summary>
                Public Property HINWEl(index As Integer) As String
                    Get
                        Dim row = BV_VGARTGR05BER_Row(index, False)

                        If row IsNot Nothing Then
                            Return row.HINW
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        Dim row = BV_VGARTGR05BER_Row(index, True)

                        row.HINW = value
                    End Set
                End Property

#End Region

#Region "BV_CMERKIDBERCollection"
                ''' <summary>
                ''' Uses the same pattern as BV_VGARTGR05BER_Rows, for the BV_CMERKIDBER table. It
                ''' returns the children whose REFPKEY equals this row's PKEY and is recomputed on
                ''' each call.
                ''' </summary>
                Public ReadOnly Property BV_CMERKIDBER_Rows As IEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
                    Get
                        Dim tbl = DirectCast(GetSafeChildTableProperties("BV_CMERKIDBER"), BV_CMERKIDBERView.BV_CMERKIDBERTable)
                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' This is not the default property, because a class can have only one, so callers
                ''' name it explicitly. Padding, Nothing results and negative-index handling match
                ''' BV_VGARTGR05BER_Row.
                ''' </summary>
                Public ReadOnly Property BV_CMERKIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow
                    Get
                        ' The string "BV_CMERKIDBER" selects the table. A returned object of
                        ' another type throws InvalidCastException at this cast.
                        Dim tbl = DirectCast(GetSafeChildTableProperties("BV_CMERKIDBER"), BV_CMERKIDBERView.BV_CMERKIDBERTable)
                        Dim IDX = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn)
                        Dim rows = IDX.Rows(PKEY)
                        Dim row As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow

                        ' rowIndex is a zero-based position among this row's BV_CMERKIDBER
                        ' children. With two children, rowIndex 1 returns the second.
                        If rows.Count > rowIndex Then
                            row = DirectCast(rows(rowIndex), BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
                        ElseIf ensureRow Then
                            ' This loop is reached only when Count <= rowIndex. With no children
                            ' and rowIndex 0, it runs once and creates one child with IDX 0.
                            Do
                                row = DirectCast(tbl.NewRow, BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
                                ' Each padding child gets its own GUID, so two children created in
                                ' one call do not share a PKEY.
                                row.PKEY = Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                ' As in the other collections, IDX records the count before the
                                ' add, which is the position the child takes in rows.
                                row.IDX = rows.Count
                                tbl.AddRow(row)
                            Loop While rows.Count <= rowIndex
                        Else
                            row = Nothing
                        End If
                        ' When ensureRow was True, this is the newly created child at position
                        ' rowIndex.
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' CMERKEl reads the CMERK field without creating children and returns Nothing past
                ''' the end. Writing pads the collection up to index first.
                ''' </summary>
                Public Property CMERKEl(index As Integer) As String
                    Get
                        Dim row = BV_CMERKIDBER_Row(index, False)

                        If row IsNot Nothing Then
                            Return row.CMERK
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' The setter always goes through the ensureRow path, so assigning Nothing
                        ' to a missing position still creates the child rows.
                        Dim row = BV_CMERKIDBER_Row(index, True)

                        row.CMERK = value
                    End Set
                End Property

                ''' <summary>
                ''' CMERKDTEl is typed String, so its text is stored and returned without date
                ''' conversion. It shares its child row with CMERKEl at the same index.
                ''' </summary>
                Public Property CMERKDTEl(index As Integer) As String
                    Get
                        Dim row = BV_CMERKIDBER_Row(index, False)

                        If row IsNot Nothing Then
                            Return row.CMERKDT
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        Dim row = BV_CMERKIDBER_Row(index, True)

                        row.CMERKDT = value
                    End Set
                End Property

#End Region

#Region "BV_KALANDBERCollection"
                ''' <summary>
                ''' Enumerates the BV_KALANDBER children linked to this row's PKEY through the
                ''' REFPKEY index. The sequence is rebuilt on each call.
                ''' </summary>
                Public ReadOnly Property BV_KALANDBER_Rows As IEnumerable(Of BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow)
                    Get
                        Dim tbl = DirectCast(GetSafeChildTableProperties("BV_KALANDBER"), BV_KALANDBERView.BV_KALANDBERTable)
                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' This is the third copy of the positional accessor, for the BV_KALANDBER table.
                ''' It returns an existing child, Nothing, or with ensureRow True the last child
                ''' appended, whose IDX equals rowIndex.
                ''' </summary>
                Public ReadOnly Property BV_KALANDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow
                    Get
                        ' The string "BV_KALANDBER" selects the table. A mismatch fails at
                        ' DirectCast with InvalidCastException.
                        Dim tbl = DirectCast(GetSafeChildTableProperties("BV_KALANDBER"), BV_KALANDBERView.BV_KALANDBERTable)
                        Dim IDX = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn)
                        Dim rows = IDX.Rows(PKEY)
                        Dim row As BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow

                        ' An existing position is returned as is. No keys or IDX values are
                        ' touched on it.
                        If rows.Count > rowIndex Then
                            row = DirectCast(rows(rowIndex), BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow)
                        ElseIf ensureRow Then
                            Do
                                ' Each pass adds exactly one child. From three children to
                                ' rowIndex 5 takes three passes, creating IDX 3, 4 and 5.
                                row = DirectCast(tbl.NewRow, BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow)
                                row.PKEY = Guid.NewGuid.ToString("N")
                                ' Without this REFPKEY, the new child would not appear under this
                                ' row in the index, and the loop's Count would not grow.
                                row.REFPKEY = Me.PKEY
                                row.IDX = rows.Count
                                tbl.AddRow(row)
                            Loop While rows.Count <= rowIndex
                        Else
                            ' Reading past the end without ensureRow leaves the BV_KALANDBER table
                            ' unchanged.
                            row = Nothing
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' KALANDEl reads the KALAND field of the child at index, returning Nothing when
                ''' that child is absent or the field is Nothing. Writing pads the collection first.
                ''' </summary>
                Public Property KALANDEl(index As Integer) As String
                    Get
                        Dim row = BV_KALANDBER_Row(index, False)

                        If row IsNot Nothing Then
                            Return row.KALAND
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' Assigning any index beyond the current count creates every missing child
                        ' up to it, each holding only its keys and IDX.
                        Dim row = BV_KALANDBER_Row(index, True)

                        row.KALAND = value
                    End Set
                End Property

                ''' <summary>
                ''' KAADRSEl addresses the same child rows as KALANDEl, so both fields at one index
                ''' belong to a single BV_KALANDBER row.
                ''' </summary>
                Public Property KAADRSEl(index As Integer) As String
                    Get
                        Dim row = BV_KALANDBER_Row(index, False)

                        If row IsNot Nothing Then
                            Return row.KAADRS
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        Dim row = BV_KALANDBER_Row(index, True)

                        ' The value goes onto the child returned by the ensureRow call. When
                        ' padding occurred, that child is the last one created.
                        row.KAADRS = value
                    End Set
                End Property
#End Region


#End Region


            End Class


        End Class

    End Class

End Namespace
